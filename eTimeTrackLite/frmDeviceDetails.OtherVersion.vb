Imports eTimeTrackLite.DeviceActivationReference
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Imports System.IO
Imports eTimeTrackLiteLibrary.Data
''' <summary>
''' Edit dialog for one device record. It also acts as a console for the connected device: it tests
''' the connection, sets the clock, clears logs, admins and greetings, restarts or unlocks the
''' device, lists users and copies them to the database. Every device action goes through
''' CheckConnection on the single eDataTransfer control and then disconnects, so no connection is
''' held between button clicks.
''' </summary>
Public Class frmDeviceDetails

    'Used to check whether data changed in pop-up or not
    Public IsDirty As Boolean = False

    'Used to get DeviceId of mobile in case of Edit Details
    Public DeviceId As Int32

    'Used to check whether UsersInDevice tab is clicked or not, if clicked then users gets downloaded and this flag is set
    Dim LoadUsersFlag As Boolean = False

    'Used to set the progression increment value in progress bar in users in Device tab depending on the total number of users
    Dim ProgressBarIncrementValue As Double

    'Used to set the progression value in progress bar in users in Device tab
    Dim ProgressBarValue As Double = 0

    'Used to get the device specific details
    Dim dsEmployeeBiometricDetails As DataSet

    ''' <summary>
    ''' Written by CheckConnection on each successful connection: it is reset to False there and set
    ''' True only when the activation check passes. The device-action buttons read it right after
    ''' CheckConnection returns True. When a connection fails, it keeps whatever value the previous
    ''' check left.
    ''' </summary>
    Dim IsValidActivatedDevice As Boolean = False

#Region " Form events"

    ''' <summary>
    ''' Any close path, including btn_Close and a successful save, runs this handler. It drops the
    ''' device connection and removes the control before the form goes away.
    ''' </summary>
    Private Sub frmDeviceDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Once form is closed, disconnect the device connection
        disposeDataTransferControl()

    End Sub

    ''' <summary>
    ''' The combos are bound before LoadDetails runs. This order lets its SelectedItem assignments
    ''' match existing items. Run in the other order, the edit values would find empty lists and the
    ''' selections would not change.
    ''' </summary>
    Private Sub frmDeviceDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the device connection control invisible
        eDataTransfer.Visible = False

        'Load device direction
        LoadDeviceDirection()

        'Load connection type
        LoadConnectionType()

        'Load Com port
        LoadComPort()

        'Load baud rates
        LoadBaudRates()

        'Load Location list
        LoadDeviceLocation()

        ' Set before LoadDetails so that an edited device's stored value replaces it. A new device
        ' keeps "Normal". Assigning a SelectedItem that is not among the combo's items leaves the
        ' selection unchanged.
        drp_FaceDeviceType.SelectedItem = "Normal"

        'If DeviceId is passed then details are loaded to edit a device
        If DeviceId <> 0 Then
            'Load Device details
            LoadDetails()

            'Change the title to Update Device
            Me.Text = "Update Device"
        End If

    End Sub

#End Region

#Region "Check device connection"

    ''' <summary>
    ''' Returns True only when the device is reachable and, for Tcp/IP, reports the expected product
    ''' code. On success the connection is left open for the caller to use and close. Its side
    ''' effects are that it shows its own failure messages, recomputes IsValidActivatedDevice, and
    ''' records an online or offline status row for DeviceId. The early return for a bad comm key
    ''' skips the status row entirely.
    ''' </summary>
    Public Function CheckConnection() As Boolean

        Dim IsValidDeviceCode As Boolean
        Dim Ip As String = ""
        Dim conType As String = ""
        ' The function name is used as the result variable. Lines below may set it again, for
        ' example when the product code check turns a successful connect into a failure.
        CheckConnection = False

        Ip = Trim(txt_IpAddress.Text)

        ' SelectedItem is an Object, and it is converted to String here. The compare below needs
        ' the exact text "Tcp/IP" from LoadConnectionType.
        conType = drp_ConnectionType.SelectedItem

        'If ConnectionType is tcp/ip then connect from the Ip moment
        If conType = "Tcp/IP" Then

            ' A blank key or "0" means no comm password is set. Any other value must pass
            ' ValidateInteger: "1234" becomes SetCommPassword(1234), while "12a" shows the message
            ' and returns False without connecting. `And` evaluates both comparisons, which is
            ' harmless here.
            If txt_CommKey.Text <> "" And txt_CommKey.Text <> "0" Then
                If eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateInteger(txt_CommKey.Text) Then
                    Dim CommKey As Integer = CInt(txt_CommKey.Text)
                    eDataTransfer.SetCommPassword(CommKey)
                Else
                    MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                eDataTransfer.SetCommPassword(0)
            End If

            ' The port is fixed at 4370. Only the IP address comes from the form, trimmed.
            CheckConnection = eDataTransfer.Connect_Net(Ip, 4370)

            Dim productCode As String
            ' The product code is requested even if the connect failed, in which case it may come
            ' back empty. In VB, Trim of Nothing gives "", so the compare below still runs without
            ' error.
            eDataTransfer.GetProductCode(1, productCode)

            ' A connection whose trimmed product code is not exactly this text is closed and
            ' treated as failed. The user then sees this message and also the generic failure
            ' message shown below.
            If CheckConnection And Trim(productCode) <> "x 2008" Then
                eDataTransfer.Disconnect()
                CheckConnection = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            'Else connect from USB with given details
            CheckConnection = eDataTransfer.Connect_USB(1)

        End If

        If CheckConnection = False Then
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        'If connected then update the License value,InAppCode,Serial number, Status in tblDevice
        If CheckConnection Then

            ' The activation check runs only on a connected device. Its outcome decides
            ' IsValidActivatedDevice, which every device-changing button needs before acting.
            Dim objerr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Dim SerialNumber As String = ""
            Dim InAppCode As String = txt_DeviceActivationCode.Text
            Dim actDeviceActivationCode As String = ""

            IsValidDeviceCode = False
            IsValidActivatedDevice = False
            Dim IsValidErrorMessage As String = ""

            eDataTransfer.GetSerialNumber(1, SerialNumber)

            ' Fills actDeviceActivationCode for the serial number just read from the device. That
            ' value is compared with the code typed in txt_DeviceActivationCode.
            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(SerialNumber, actDeviceActivationCode)

            Dim SourceTable As New DataTable("SourceTableName")

            eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(SourceTable, SerialNumber, Main.ObjMasterSettings)

            ' When the two codes are equal, the web service is skipped and a non-empty marker
            ' message is set. When they differ, the service is asked with a 10000 ms timeout. Any
            ' non-empty typed code is then written to this DeviceId's record, whatever the service
            ' answers.
            If InAppCode <> actDeviceActivationCode Then
                Try
                    Dim objService As New DeviceActivationCodeWebService
                    objService.Timeout = 10000
                    IsValidErrorMessage = objService.CheckForDeviceActivationCode(SourceTable, InAppCode)
                    If InAppCode <> "" Then
                        eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, InAppCode, objerr)
                    End If
                Catch ex As Exception
                    ' Any exception from the service call, including a timeout, leaves the message
                    ' empty. The rule below treats an empty message as a valid device.
                    IsValidErrorMessage = ""
                End Try
            Else
                IsValidErrorMessage = "Already exists in DB"
            End If

            ' Outcomes of the rule: codes equal gives valid. Codes differ and the service returns
            ' "" or throws gives valid. Codes differ and the service returns any non-empty text
            ' gives invalid. Only the last case leaves IsValidActivatedDevice False after a
            ' successful connect.
            If IsValidErrorMessage <> "" Then
                If InAppCode = actDeviceActivationCode Then
                    IsValidDeviceCode = True
                    IsValidActivatedDevice = IsValidDeviceCode
                End If
            Else
                IsValidDeviceCode = True
                IsValidActivatedDevice = IsValidDeviceCode
            End If
            ' The status is recorded against the form's DeviceId, which is still 0 for a device
            ' that has not been saved yet.
            AddDeviceStatus(DeviceId, "online")
        Else
            AddDeviceStatus(DeviceId, "offline")
        End If

        Return CheckConnection

    End Function

    ''' <summary>
    ''' A thin wrapper around DeviceManagement.AddDeviceStatus. The error object it fills is not
    ''' read afterwards, so the caller never learns whether the status row was written.
    ''' </summary>
    Public Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, objError)
    End Sub

#End Region

#Region "Save the details"

    ''' <summary>
    ''' The "Mobile" check is an exact, case-sensitive match on the untrimmed text. "mobile" or "
    ''' Mobile" passes, although SaveDeviceDetails trims the name before storing it.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        'Device short name cannot be set to Mobile as the corresponding transaction type will be 220 
        'for downloading the attendance from mobile devices
        If txt_DeviceShortName.Text = "Mobile" Then
            MessageBox.Show("Device short name cannot be 'Mobile'", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            'Save device details
            SaveDeviceDetails()

            'Set it true which is checked in parent window to refresh the grid
            'if its true
            IsDirty = True
        End If
    End Sub
#End Region

#Region "Cancel"
    ''' <summary>
    ''' Me.Close raises FormClosing, which disconnects and removes the device control before the
    ''' parent reads IsDirty.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
        IsDirty = False
    End Sub
#End Region

#Region "Sub-Procedures"

    'Used to save the values of device specific details
    Sub SaveDeviceDetails()

        ' Builds a fresh Device object from the controls and then adds or updates it, depending on
        ' DeviceId. Each attempt is written to the audit log with "Success." or "Failure.". The
        ' form closes only on success; on failure it stays open with the entries kept.
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objDevice As New eTimeTrackLiteLibrary.Data.Master.Device
        Dim SaveActionType As String = ""
        Dim auditlog As eTimeTrackLiteLibrary.Data.Master.AuditLogs

        objDevice.ConnectionType = drp_ConnectionType.SelectedItem

        ' The display text is mapped to the stored code: "In Device" becomes "in", "Out Device"
        ' becomes "out", the alternate option becomes "altinout" and the system option becomes
        ' "inout". These texts must match LoadDeviceDirection and the reverse mapping in
        ' LoadDetails. A text that matches none leaves DeviceDirection unset.
        If drp_DeviceDiretion.SelectedItem = "In Device" Then
            objDevice.DeviceDirection = "in"
        ElseIf drp_DeviceDiretion.SelectedItem = "Out Device" Then
            objDevice.DeviceDirection = "out"
        ElseIf drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device" Then
            objDevice.DeviceDirection = "altinout"
        ElseIf drp_DeviceDiretion.SelectedItem = "System Direction(In/Out) Device" Then
            objDevice.DeviceDirection = "inout"
        End If

        objDevice.DeviceFName = Trim(txt_DeviceFName.Text)
        objDevice.DeviceSName = Trim(txt_DeviceShortName.Text)

        ' Only the field for the chosen transport is kept. Tcp/IP stores the IP and blanks the COM
        ' port; any other type stores the COM port and blanks the IP. The baud rate is stored
        ' empty in both cases.
        If objDevice.ConnectionType = "Tcp/IP" Then
            objDevice.IpAddress = Trim(txt_IpAddress.Text)
            objDevice.BaudRate = ""
            objDevice.ComPort = ""
        Else
            objDevice.IpAddress = ""
            objDevice.BaudRate = ""
            objDevice.ComPort = drp_ComPort.SelectedItem
        End If

        ' If no radio button is checked, DeviceType is left at the object's default.
        If rbtn_Attendance.Checked Then
            objDevice.DeviceType = "Attendance"
        ElseIf rbtn_Canteen.Checked Then
            objDevice.DeviceType = "Canteen"
        ElseIf rbtn_Access.Checked Then
            objDevice.DeviceType = "Access"
        End If

        objDevice.SerialNumber = Trim(txt_SerialNo.Text)

        'If non zero value of DeviceId is passed then update the details else insert new device details
        objDevice.DeviceId = DeviceId

        ' The comm key is stored as trimmed text without checking it here. Its numeric check
        ' happens only when CheckConnection or a child dialog uses it.
        objDevice.CommKey = Trim(txt_CommKey.Text)

        ' The location is read from Text rather than SelectedItem, so a value typed into the combo
        ' that is not in the loaded list is saved as typed.
        objDevice.DeviceLocation = Trim(drp_DeviceLocation.Text)

        objDevice.DeviceActivationCode = Trim(txt_DeviceActivationCode.Text)

        objDevice.FaceDeviceType = drp_FaceDeviceType.Text

        ' The common audit fields (type, user, IP, time, URL) are filled before the save.
        ' OperationType is then set per branch and Description after the result is known, so each
        ' entry records one add or update attempt.
        auditlog = New eTimeTrackLiteLibrary.Data.Master.AuditLogs
        auditlog.AuditLogType = "AdminAuditLogs"
        auditlog.UserName = Main.objLoginUser.Login
        GenerateAuditLog(auditlog)

        If DeviceId <> 0 Then

            auditlog.OperationType = "Update Device " & objDevice.DeviceSName
            objDevice.DeviceId = DeviceId
            eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceById(objDevice, objError)
            SaveActionType = "Updated"
        Else
            auditlog.OperationType = "Add Device " & objDevice.DeviceSName
            ' DeviceId is passed as the first argument alongside the object. The object's own
            ' DeviceId is 0 on this path.
            eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDevice(DeviceId, objDevice, objError)
            SaveActionType = "Added"
        End If

        ' An empty Message is the only success signal from AddDevice and UpdateDeviceById. The
        ' audit log is written in both branches, before any message box is shown.
        If objError.Message = "" Then
            auditlog.Description = "Success."
            eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(auditlog)
            MessageBox.Show("Device " & SaveActionType & " Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        Else
            auditlog.Description = "Failure."
            eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(auditlog)
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    'Load location list
    Sub LoadDeviceLocation()

        ' Binds the location list returned by the library to the combo. On error the combo stays
        ' unbound, but the form still opens and a location can still be typed.
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim LocationList As New ArrayList
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetLocationlist(LocationList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_DeviceLocation.DataSource = LocationList
        End If

    End Sub

    'Load device directions
    Sub LoadDeviceDirection()
        ' These exact texts are compared in SaveDeviceDetails and assigned in LoadDetails.
        ' Changing one here without changing those compares breaks the mapping both ways.
        Dim Items() As String = {"In Device", "Out Device", "Alternate In/Out Device", "System Direction(In/Out) Device"}

        drp_DeviceDiretion.DataSource = Items
    End Sub

    'Load Device connection types
    Sub LoadConnectionType()
        ' "Tcp/IP" is compared in CheckConnection, SaveDeviceDetails and the connection-type
        ' handler, and "USB" in btn_ChangeIp. Both spellings must stay as written.
        Dim Items() As String = {"Tcp/IP", "USB"}

        drp_ConnectionType.DataSource = Items
    End Sub

    'Load Device BaudRates
    Private Sub LoadBaudRates()
        ' The first item, 115200, is the default selection. The combo is disabled for both
        ' connection types, and SaveDeviceDetails always stores an empty baud rate.
        Dim Items() As String = {"115200", "300", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "100", "230400", "460800", "921600"}

        drp_BaudRate.DataSource = Items
    End Sub

    'Load Device Com Port
    Sub LoadComPort()
        ' Ten fixed port names. A stored ComPort outside this list leaves the selection unchanged
        ' in LoadDetails.
        Dim Items() As String = {"Com1", "Com2", "Com3", "Com4", "Com5", "Com6", "Com7", "Com8", "Com9", "Com10"}

        drp_ComPort.DataSource = Items
    End Sub

    'Load the device details with the given device id
    Sub LoadDetails()

        ' Loads one device by the form's DeviceId. On error the message is shown and the controls
        ' keep the defaults set in Load, so saving would write those defaults over the record.
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objDevice As New eTimeTrackLiteLibrary.Data.Master.Device
        objDevice.DeviceId = DeviceId
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetailsById(objDevice, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Each SelectedItem assignment needs the stored value to match an item loaded earlier.
            ' An unmatched value, such as the empty baud rate saved by SaveDeviceDetails, leaves
            ' the current selection.
            drp_ConnectionType.SelectedItem = objDevice.ConnectionType
            If objDevice.DeviceDirection = "in" Then
                drp_DeviceDiretion.SelectedItem = "In Device"
            ElseIf objDevice.DeviceDirection = "out" Then
                drp_DeviceDiretion.SelectedItem = "Out Device"
            ElseIf objDevice.DeviceDirection = "altinout" Then
                drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device"
            ElseIf objDevice.DeviceDirection = "inout" Then
                drp_DeviceDiretion.SelectedItem = "System Direction(In/Out) Device"
            End If

            If objDevice.DeviceType = "Attendance" Then
                rbtn_Attendance.Checked = True
            ElseIf objDevice.DeviceType = "Canteen" Then
                rbtn_Canteen.Checked = True
            ElseIf objDevice.DeviceType = "Access" Then
                rbtn_Access.Checked = True
            End If

            txt_DeviceFName.Text = objDevice.DeviceFName
            txt_DeviceShortName.Text = objDevice.DeviceSName
            txt_IpAddress.Text = objDevice.IpAddress
            ' The IP address is copied into this label as well as the text box, so the label keeps
            ' the loaded address even after the text box is edited.
            lbl_OldIpAddress.Text = objDevice.IpAddress
            txt_SerialNo.Text = objDevice.SerialNumber
            txt_CommKey.Text = objDevice.CommKey
            drp_BaudRate.SelectedItem = objDevice.BaudRate
            drp_ComPort.SelectedItem = objDevice.ComPort
            ' Set through Text, so a stored location that is not in the bound list still shows.
            drp_DeviceLocation.Text = objDevice.DeviceLocation
            txt_DeviceActivationCode.Text = objDevice.DeviceActivationCode
            drp_FaceDeviceType.SelectedItem = objDevice.FaceDeviceType

        End If


    End Sub

#End Region

#Region " Device connection "

    ''' <summary>
    ''' Tcp/IP enables only the IP box, and any other type enables only the COM port. The baud rate
    ''' combo is disabled in both branches.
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

    ''' <summary>
    ''' Called from FormClosing. Once removed from Controls, eDataTransfer is no longer part of the
    ''' form.
    ''' </summary>
    Sub disposeDataTransferControl()

        'Disconnect the device connection
        eDataTransfer.Disconnect()
        Me.Controls.Remove(eDataTransfer)

    End Sub

#End Region

#Region "Test Connection"

    ''' <summary>
    ''' CheckConnection shows its own failure messages, so only success is reported here. Disconnect
    ''' runs whether or not the connection was made.
    ''' </summary>
    Private Sub btn_TestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TestConnection.Click

        'Check for device connection
        If CheckConnection() Then
            MessageBox.Show("Connected to device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        'Disconnect the connection
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

#End Region

#Region " Set system date time "

    ''' <summary>
    ''' This is the pattern shared by the device action buttons: connect, require
    ''' IsValidActivatedDevice, act, then RefreshData and Disconnect. RefreshData and Disconnect run
    ''' even when the connection or the activation check failed.
    ''' </summary>
    Private Sub btn_SetSystemDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SetSystemDateTime.Click

        'Check for device connection
        If CheckConnection() Then
            If IsValidActivatedDevice Then
                'Set current system date time to device
                If eDataTransfer.SetDeviceTime(1) Then
                    MessageBox.Show("System date time updated to device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        'Refresh the data after connected to the device
        eDataTransfer.RefreshData(1)

        'Disconnect the connection
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

#End Region

#Region " Clear logs "

    ''' <summary>
    ''' Follows the same connect, activation gate, act and disconnect pattern as the clock button,
    ''' using ClearGLog. The success message appears only when the device call returns True.
    ''' </summary>
    Private Sub btn_ClearLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClearLogs.Click
        'Check for device connection
        If CheckConnection() Then
            If IsValidActivatedDevice Then
                'Clear logs in the device
                If eDataTransfer.ClearGLog(1) Then
                    MessageBox.Show("Logs clear from device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        'Refresh the data after connected to the device
        eDataTransfer.RefreshData(1)

        'Disconnect the connection
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

#End Region

#Region " Clear Admin Privilege "

    ''' <summary>
    ''' Follows the same pattern, calling ClearAdministrators. A False return from the device shows
    ''' no message at all.
    ''' </summary>
    Private Sub btn_ClearAdminPrivilege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClearAdminPrivilege.Click

        'Check for device connection
        If CheckConnection() Then
            If IsValidActivatedDevice Then
                'Clear administrator privilege from the device
                If eDataTransfer.ClearAdministrators(1) Then
                    MessageBox.Show("Administrator privilege cleared successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        'Refresh the data after connected to the device
        eDataTransfer.RefreshData(1)

        'Disconnect the connection
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

#End Region

#Region " View Device status "

    ''' <summary>
    ''' Fills a frmViewDeviceStatus with counts read through GetDeviceStatus. Each status number
    ''' fills the field named in its call. The face count is read only when FaceFunOn is "1", and
    ''' the palm count only when finger vein is detected and the process architecture text does not
    ''' contain "64" after its first character.
    ''' </summary>
    Private Sub btn_ViewDeviceStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ViewDeviceStatus.Click

        'Check for device connection
        If CheckConnection() Then
            If IsValidActivatedDevice Then
                Dim PalmCount As Integer
                Dim Is_Finger_Vein_Available As Boolean
                Dim frm As New frmViewDeviceStatus
                eDataTransfer.GetDeviceStatus(1, 1, frm.AdminCount)
                eDataTransfer.GetDeviceStatus(1, 2, frm.RegisterUserCount)
                eDataTransfer.GetDeviceStatus(1, 3, frm.FingerPrintTemplateCount)
                eDataTransfer.GetDeviceStatus(1, 4, frm.PasswordUserCount)
                eDataTransfer.GetDeviceStatus(1, 6, frm.AttLogsCount)
                ' The face count defaults to "0", so the dialog shows zero when the face option is
                ' off or unreadable.
                frm.FaceCount = "0"

                Dim FaceOn As String = ""
                Is_Finger_Vein_Available = False
                eDataTransfer.GetSysOption(1, "FaceFunOn", FaceOn)

                Try

                    Dim BiometricType As String = String.Empty
                    eDataTransfer.GetSysOption(1, "BiometricType", BiometricType)
                    ' The ninth character of BiometricType decides finger vein support. For
                    ' example, "000000001" gives CDbl("1") = 1, so the flag is True. A shorter or
                    ' empty string keeps False, and a non-digit character throws inside the Try,
                    ' which also keeps False.
                    If Not String.IsNullOrEmpty(BiometricType) AndAlso BiometricType.Length >= 9 Then

                        If CDbl(BiometricType(8).ToString()) = 1 Then
                            Is_Finger_Vein_Available = True
                        End If

                    End If

                Catch ex As Exception

                End Try

                If FaceOn IsNot Nothing Then
                    If FaceOn <> "" And FaceOn = "1" Then
                        eDataTransfer.GetDeviceStatus(1, 21, frm.FaceCount)
                    End If
                End If
                PalmCount = 0

                Dim IsWow64 As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
                Dim WhereClause As String
                ' PROCESSOR_ARCHITECTURE "x86" gives IndexOf = -1, so the palm query runs. "AMD64"
                ' gives 3, so it is skipped and PalmCount stays 0. GetUserFPAndFaceCount and
                ' ViewUsersInDevice use the same test.
                If IsWow64.IndexOf("64") <= 0 Then
                    If Is_Finger_Vein_Available = True Then
                        WhereClause = String.Format("Type={0}", "8")
                        PalmCount = eDataTransfer.SSR_GetDeviceDataCount("Pers_Biotemplate", WhereClause, String.Empty)
                    End If
                End If
                frm.PalmCount = PalmCount
                frm.ShowDialog()
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        'Refresh the data after connected to the device
        eDataTransfer.RefreshData(1)

        'Disconnect the connection
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

#End Region

#Region " Change Ip Address "

    ''' <summary>
    ''' A USB device is refused. For a network device the new address comes from
    ''' frmChangeDeviceIpAddress, and nothing happens unless that dialog sets IsDirty.
    ''' </summary>
    Private Sub btn_ChangeIp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ChangeIp.Click

        If drp_ConnectionType.SelectedItem = "USB" Then
            MessageBox.Show("IP Address in USB device can’t be set.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim frm As New frmChangeDeviceIpAddress

            frm.IpAddress = txt_IpAddress.Text
            frm.DeviceId = DeviceId

            frm.ShowDialog()

            If frm.IsDirty Then

                ' The connection uses the old address, because txt_IpAddress is updated only after
                ' SetDeviceIP succeeds.
                If CheckConnection() Then
                    If IsValidActivatedDevice Then
                        ' On success the text box and the stored record are both changed to the
                        ' new address. A False return from SetDeviceIP changes neither and shows
                        ' the "different address" message.
                        If eDataTransfer.SetDeviceIP(1, frm.IpAddress) Then

                            txt_IpAddress.Text = frm.IpAddress

                            Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                            eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceIpAddressById(frm.IpAddress, DeviceId, objError)

                            If objError.Message = "" Then
                                MessageBox.Show("Device Ip Address Changed Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            MessageBox.Show("Please Set Different Ip Address", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

                'Refresh the data after connected to the device
                eDataTransfer.RefreshData(1)


                'Disconnect the connection
                eDataTransfer.Disconnect()
                eDataTransfer.Visible = False

            End If

        End If

    End Sub
    Public Sub UpLoadFingerPrintInV10(ByVal DeviceStaffCode As String, ByVal FingerPrintData As String)

    End Sub

    Public Sub uploadUsers()

    End Sub

#End Region

#Region " Upload users to other device "

    ''' <summary>
    ''' Hands the current connection settings to frmUploadUsersToOtherDevice, which does the
    ''' transfer itself. This form makes no connection. The comm key must pass ValidateInteger
    ''' before the dialog opens.
    ''' </summary>
    Private Sub btn_SyncUserDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SyncUserDetails.Click

        Dim frm As New frmUploadUsersToOtherDevice

        frm.ConnectionType = drp_ConnectionType.SelectedItem
        frm.IPAddress = txt_IpAddress.Text
        frm.CommKey = txt_CommKey.Text
        'DeviceId defined only when Device form grid passed
        frm.DeviceId = DeviceId
        frm.DeviceActivationCode = txt_DeviceActivationCode.Text

        frm.FaceDeviceType = drp_FaceDeviceType.Text

        If Not eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateInteger(frm.CommKey) Then
            MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Upload the users with their fingerprint and face details
        frm.ShowDialog()

    End Sub

#End Region

#Region " Restart device "

    ''' <summary>
    ''' Unlike the other action buttons, no RefreshData call follows the restart; the connection is
    ''' only closed.
    ''' </summary>
    Private Sub btn_RestartDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RestartDevice.Click
        'Check for device connection
        If CheckConnection() Then
            If IsValidActivatedDevice Then
                'Restart the device
                eDataTransfer.RestartDevice(1)
                MessageBox.Show("Device Restarted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If


        'Disconnect the connection
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

#End Region

#Region " Users in Device "

    ''' <summary>
    ''' Used to check or Un check all the check boxes in the grid according to the specified status
    ''' </summary>
    ''' <param name="status">True or False</param>
    ''' <remarks></remarks>
    Sub CheckAllCheckBoxes(ByVal status As Boolean)

        ' Sets the "check" cell of every grid row to status. chk_All uses it, and the
        ' selection-based actions later read these cells through EditedFormattedValue.
        Dim counter As Integer

        With dgEmployeeBiometricDetails

            For counter = 0 To (dgEmployeeBiometricDetails.Rows.Count - 1)

                .Item("check", counter).Value = status

            Next

        End With

    End Sub

    ''' <summary>
    ''' Used to enable the context menus and refresh after processing is completed
    ''' </summary>
    ''' <remarks></remarks>
    Sub EnableControls()

        ' Undoes DisableControls. It runs after each long grid operation, even when the operation
        ' failed or never connected.
        lbl_Refresh.Enabled = True
        dgEmployeeBiometricDetails.Enabled = True
        cxtn_UserFp.Enabled = True
        chk_All.Enabled = True

    End Sub

    ''' <summary>
    ''' Used to disable the context menus and refresh during processing
    ''' </summary>
    ''' <remarks></remarks>
    Sub DisableControls()

        ' Blocks the grid, its context menu, refresh and select-all while the device is being read
        ' or changed. The loops call Application.DoEvents, so without this the user could click
        ' into the grid during a read.
        lbl_Refresh.Enabled = False
        dgEmployeeBiometricDetails.Enabled = False
        cxtn_UserFp.Enabled = False
        chk_All.Enabled = False

    End Sub

    ''' <summary>
    ''' Tab index 1 is the users tab. The device list is read once, and LoadUsersFlag is set before
    ''' ViewUsersInDevice so that later visits skip the read. ViewUsersInDevice sets the flag back
    ''' to False when activation fails, and refresh and the menu actions clear it, so the next visit
    ''' reads again.
    ''' </summary>
    Private Sub tab_DeviceUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab_DeviceUsers.SelectedIndexChanged

        If tab_DeviceUsers.SelectedIndex = 1 Then

            DisableControls()

            'Do not auto generate the columns in grid
            dgEmployeeBiometricDetails.AutoGenerateColumns = False

            If LoadUsersFlag = False Then

                'Initial values to progress bar
                SetInitialValuesForProgessBar()

                'Refresh the screen
                Application.DoEvents()

                ' The step is 100 divided by the device's user count. For example, 250 users give
                ' 0.4 per user. With 0 users the Double division gives Infinity, and
                ' setIncrementProgessBarValues then never moves the bar.
                If CheckConnection() Then

                    'Refresh the screen
                    Application.DoEvents()

                    Dim UserCount As Integer
                    Dim ListedUserCount As Integer
                    Dim DeviceIp As String = ""
                    Dim DeviceConnectionType As String = ""

                    'Initial value to progress bar increment
                    ProgressBarIncrementValue = 100

                    'Get the count of users
                    eDataTransfer.GetDeviceStatus(1, 2, UserCount)

                    'Set the ProgressBarIncrementValue based on the total number of users
                    ProgressBarIncrementValue = 100 / (UserCount)

                    DeviceIp = txt_IpAddress.Text
                    DeviceConnectionType = drp_ConnectionType.SelectedItem

                    LoadUsersFlag = True

                    ' ListedUserCount counts the grid rows added, but the label below shows the
                    ' count reported by the device.
                    ViewUsersInDevice(ListedUserCount)

                    lbl_UsersCount.Text = "Total " & UserCount & " Users"

                    chk_All.Visible = True

                End If

                'Enable the device
                eDataTransfer.EnableDevice(1, True)

                'Disconnect the device
                eDataTransfer.Disconnect()
                eDataTransfer.Visible = False

            End If

            EnableControls()

        End If
    End Sub

    ''' <summary>
    ''' Set default values to the progress bar
    ''' </summary>
    ''' <remarks></remarks>
    Sub SetInitialValuesForProgessBar()

        ' Resets the bar and its label and zeroes the step. Callers must set
        ' ProgressBarIncrementValue after this call, or setIncrementProgessBarValues adds 0 each
        ' time.
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0

    End Sub

    ''' <summary>
    ''' increments the progress bar according to the progress bar increment value
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub setIncrementProgessBarValues()

        ' A step is applied only while the rounded total stays at or below 100, so overshoot from
        ' rounding is dropped. For example, with 3 users the step is 33.33: the values go 33.33,
        ' 66.67, 100, and the Integer Value shows 33, 67, 100.
        If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
            ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
            ProgressBar_Calculate.Value = ProgressBarValue
            lbl_message.Text = Math.Round(ProgressBarValue) & " %"
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Set default values
    ''' </summary>
    ''' <remarks></remarks>
    Sub SetDefaultValues()

    End Sub

    ''' <summary>
    ''' Loads the user list in the selected device from the connected device
    ''' </summary>
    ''' <param name="UserCount">Returns the number of users available in device</param>
    ''' <remarks></remarks>
    Sub ViewUsersInDevice(ByRef UserCount As Integer)

        ' Clears the grid and fills one row per device user with code, name, privilege, password
        ' flag, card and template counts. It reads each device option in its own Try so that one
        ' failing read does not stop the others. UserCount is increased once per row added.
        Dim UserId As String

        dgEmployeeBiometricDetails.Rows.Clear()

        Dim DeviceEmployeeName As String = ""
        Dim DevicePassword As String = ""
        Dim DevicePrivilegeCode As Integer = 0
        Dim Enabled As Boolean = False
        Dim ZkFingerVersion As String = ""
        Dim FirmwareVersion As String = ""
        Dim IsFaceAvailable As Boolean = False
        Dim IsTFT As Boolean
        Dim FaceOn As String = ""
        Dim Is_Finger_Vein_Available As Boolean = False

        Try
            'Get the ZKFinger Version
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", ZkFingerVersion)

        Catch ex As Exception

        End Try

        Try
            ' To check Face option is ON or OFF
            eDataTransfer.GetSysOption(1, "FaceFunOn", FaceOn)

        Catch ex As Exception

        End Try

        Try

            Dim BiometricType As String = String.Empty
            eDataTransfer.GetSysOption(1, "BiometricType", BiometricType)
            If Not String.IsNullOrEmpty(BiometricType) AndAlso BiometricType.Length >= 9 Then

                If CDbl(BiometricType(8).ToString()) = 1 Then
                    Is_Finger_Vein_Available = True
                End If

            End If

        Catch ex As Exception

        End Try

        Try
            ' To get Firmware Version
            eDataTransfer.GetFirmwareVersion(1, FirmwareVersion)
        Catch ex As Exception

        End Try

        'Check if the device supports face template
        If Not FaceOn Is Nothing Then
            ' Face counting is enabled only when FaceFunOn reads exactly "1"; Nothing, empty or
            ' any other value leaves it off.
            If FaceOn <> "" = True Then
                If FaceOn = "1" Then
                    IsFaceAvailable = True
                End If
            End If
        End If

        'Assign default zk finger version as 9.0
        If Not ZkFingerVersion Is Nothing Then
            ' The version is normalised to "10" or "9". Any value other than "10", including
            ' empty, is treated as 9, which picks the template-reading branch in
            ' GetUserFPAndFaceCount.
            If ZkFingerVersion = "" Or ZkFingerVersion <> "10" Then
                ZkFingerVersion = "9"
            End If
        Else
            ZkFingerVersion = "9"
        End If


        Application.DoEvents()

        'Check whether the device is TFT Machine or not
        IsTFT = eDataTransfer.IsTFTMachine(1)

        'If function returns true ,read all the users form device
        If eDataTransfer.ReadAllUserID(1) Then

            eDataTransfer.ReadAllTemplate(1)

            Dim ContinueGetAllUserInfoLoop As Boolean = True
            Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

            Dim SerialNumber As String = ""

            Dim InAppCode As String = txt_DeviceActivationCode.Text
            Dim actDeviceActivationCode As String = ""
            Dim IsValidDate As Boolean = False
            Dim IsValidErrorMessage As String = ""
            eDataTransfer.GetSerialNumber(1, SerialNumber)

            Dim SourceTable As New DataTable("SourceTableName")

            eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(SourceTable, SerialNumber, Main.ObjMasterSettings)

            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(SerialNumber, actDeviceActivationCode)

            ' Repeats the activation check from CheckConnection but stores the result in the local
            ' IsValidDate, with the same outcomes. The typed code is written to the record again
            ' when it differs and is non-empty.
            If InAppCode <> actDeviceActivationCode Then
                Try
                    Dim objService As New DeviceActivationCodeWebService
                    objService.Timeout = 10000
                    IsValidErrorMessage = objService.CheckForDeviceActivationCode(SourceTable, InAppCode)
                    If InAppCode <> "" Then
                        eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, InAppCode, ObjError)
                    End If
                Catch ex As Exception
                    IsValidErrorMessage = ""
                End Try
            Else
                IsValidErrorMessage = "Already exists in DB"
            End If

            If IsValidErrorMessage <> "" Then
                If InAppCode = actDeviceActivationCode Then
                    IsValidDate = True
                End If
            Else
                IsValidDate = True
            End If

            If IsValidDate Then
                'Run this loop till end read of all users
                'Refresh the screen
                Application.DoEvents()
                ' Each call returns the next user, and the loop ends when it returns False. An
                ' exception sets the flag back to True and goes on to the next read, so a throwing
                ' read does not end the loop.
                While (ContinueGetAllUserInfoLoop)
                    Try
                        'Get all the users from device
                        If eDataTransfer.IsTFTMachine(1) Then
                            ContinueGetAllUserInfoLoop = eDataTransfer.SSR_GetAllUserInfo(1, UserId, DeviceEmployeeName, DevicePassword, DevicePrivilegeCode, Enabled)
                        Else
                            ContinueGetAllUserInfoLoop = eDataTransfer.GetAllUserInfo(1, UserId, DeviceEmployeeName, DevicePassword, DevicePrivilegeCode, Enabled)
                        End If
                    Catch ex As Exception
                        ContinueGetAllUserInfoLoop = True
                        Continue While
                    End Try

                    If ContinueGetAllUserInfoLoop Then

                        Dim ObjError1 As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                        Dim ContinueLoop As Integer = 0


                        'Set the progress bar value
                        setIncrementProgessBarValues()

                        'Refresh the screen
                        Application.DoEvents()

                        Dim InDeviceImage As Boolean = False

                        UserCount += 1

                        Dim RowIndex As Integer = dgEmployeeBiometricDetails.Rows.Add()

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DeviceEmployeeCode").Value = UserId

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("BioType").Value = ""

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DeviceEmployeeName").Value = DeviceEmployeeName

                        Dim UserExistsIndevice As Boolean = False

                        'Load the privilege name based on the privilege code from device
                        If DevicePrivilegeCode = 0 Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Normal User"
                        ElseIf DevicePrivilegeCode = 1 Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Registant"
                        ElseIf DevicePrivilegeCode = 2 Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Administrator"
                        ElseIf DevicePrivilegeCode = 3 Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Super Administrator"
                        End If

                        'Get the Card number of user
                        Dim dwCardNumber As String = ""
                        ' Called without a user id, right after the user-info read for this row.
                        eDataTransfer.GetStrCardNumber(dwCardNumber)


                        ' The grid shows only Yes or No in DevicePassword. The actual password
                        ' goes to EmployeePassword, which the TFT privilege change in
                        ' DeleteOrModifyPrivilegeOfUsersFromDevice writes back to the device.
                        If DevicePassword <> "" Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DevicePassword").Value = "Yes"
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("EmployeePassword").Value = DevicePassword
                        Else
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DevicePassword").Value = "No"
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("EmployeePassword").Value = ""
                        End If

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("CardNumber").Value = dwCardNumber

                        Dim FPCount As String = ""
                        Dim FaceCount As String = ""
                        Dim PalmCount As String = ""
                        Dim objerr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                        objerr.Message = ""

                        ' Counts are returned as strings. A failure for one user shows a message
                        ' box and still adds the row, with whatever counts were left.
                        GetUserFPAndFaceCount(UserId, FPCount, FaceCount, objerr, FirmwareVersion, ZkFingerVersion, IsFaceAvailable, IsTFT, PalmCount, Is_Finger_Vein_Available)

                        If objerr.Message <> "" Then
                            MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If


                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("FpServerCount").Value = FPCount

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("FaceServerCount").Value = FaceCount

                        ' The palm cell is reduced to 1 or 0. Val("") is 0, so a user whose palm
                        ' count was not read shows 0.
                        If Val(PalmCount) > 0 Then
                            PalmCount = 1
                        Else
                            PalmCount = 0
                        End If

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("PalmCount").Value = PalmCount

                        'Refresh the screen
                        Application.DoEvents()

                    End If

                End While

            Else
                ' With activation invalid, the grid stays empty and the flag is cleared, so the
                ' next visit to the tab tries again.
                LoadUsersFlag = False
                MsgBox("W Device Error , Failed to Connect device")
                Application.DoEvents()
            End If

            Dim IsWow64 As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
            ' Hides the palm column under the same architecture test that skips palm reading.
            ' Nothing in this form shows the column again.
            If IsWow64.IndexOf("64") > 0 Then
                dgEmployeeBiometricDetails.Columns("PalmCount").Visible = False
            End If

            eDataTransfer.EnableDevice(1, True)
            ProgressBar_Calculate.Value = 100
        End If

    End Sub

    ''' <summary>
    ''' Forces a reread by clearing the flag and calling the tab handler directly. That handler acts
    ''' only while tab index 1 is selected.
    ''' </summary>
    Private Sub lbl_Refresh_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_Refresh.LinkClicked

        LoadUsersFlag = False

        tab_DeviceUsers_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' A PrivilegId of -1 after the dialog closes is taken as a cancel. On success the user list is
    ''' read again so that the grid shows the new privileges.
    ''' </summary>
    Private Sub ModifyPrivilegeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyPrivilegeToolStripMenuItem.Click

        Dim frm As New frmUpdatePrivilege

        frm.ShowDialog()
        If frm.PrivilegId <> -1 Then
            DisableControls()
            If DeleteOrModifyPrivilegeOfUsersFromDevice("Modify Privilege", frm.PrivilegId) Then
                LoadUsersFlag = False
                tab_DeviceUsers_SelectedIndexChanged(sender, e)
                MessageBox.Show("Users privilege modified successfully.  Please restart device for accurate updates.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            EnableControls()
        End If

    End Sub

    ''' <summary>
    ''' Asks first. After a successful delete pass the grid is reloaded from the device rather than
    ''' edited row by row.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If MessageBox.Show("Are you sure to delete the users.", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            DisableControls()
            If DeleteOrModifyPrivilegeOfUsersFromDevice("Delete User", 0) Then
                LoadUsersFlag = False
                tab_DeviceUsers_SelectedIndexChanged(sender, e)
                MessageBox.Show("Users deleted successfully. Please restart device for accurate updates.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            EnableControls()
        End If

    End Sub

    ''' <summary>
    ''' Applies a deletion or a privilege change to every checked grid row on the device. It returns
    ''' True whenever at least one row was checked, whatever the device answered for each user. It
    ''' returns False when the connection or activation check fails or nothing is checked. Rows are
    ''' read with EditedFormattedValue, so a tick not yet committed still counts.
    ''' </summary>
    Public Function DeleteOrModifyPrivilegeOfUsersFromDevice(ByVal Action As String, ByVal PrivilegId As Integer) As Boolean
        'Check for device connection
        If CheckConnection() Then
            If IsValidActivatedDevice Then

                Dim NumberOfStaffSelected As Integer

                Dim StaffCodeInDevice As String = ""
                Dim EmployeeNameInDB As String = ""
                Dim EmployeePassword As String = ""
                Dim RowIndex, rowIndex1 As Integer
                Dim IsUserDeleted As Boolean = False
                Dim TotalDeletedUsersCount As Integer = 0

                'Initial values to progress bar
                Dim ProgressBarCounter As Integer = 0
                SetInitialValuesForProgessBar()
                RowIndex = 0
                rowIndex1 = 0
                NumberOfStaffSelected = 0

                'Calculate the number of staff selected
                While rowIndex1 < dgEmployeeBiometricDetails.Rows.Count
                    If CType(dgEmployeeBiometricDetails("check", rowIndex1), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                        ProgressBarCounter = ProgressBarCounter + 1
                    End If
                    rowIndex1 = rowIndex1 + 1
                End While

                'Assign the ProgressBarIncrementValue according to the number of staff selected
                ProgressBarIncrementValue = 100 / (ProgressBarCounter)

                While RowIndex < dgEmployeeBiometricDetails.Rows.Count

                    ' Each row has its own Try, so an exception on one user skips that user and
                    ' the loop moves on to the next row.
                    Try

                        If CType(dgEmployeeBiometricDetails("check", RowIndex), DataGridViewCheckBoxCell).EditedFormattedValue = True Then

                            NumberOfStaffSelected = NumberOfStaffSelected + 1

                            StaffCodeInDevice = dgEmployeeBiometricDetails("DeviceEmployeeCode", RowIndex).Value

                            'to get the staff from the Db based on the device staff code
                            If dgEmployeeBiometricDetails("EmployeeNameInDB", RowIndex).Value IsNot Nothing Then
                                EmployeeNameInDB = dgEmployeeBiometricDetails("EmployeeNameInDB", RowIndex).Value
                            End If

                            If dgEmployeeBiometricDetails("EmployeePassword", RowIndex).Value IsNot Nothing Then
                                EmployeePassword = dgEmployeeBiometricDetails("EmployeePassword", RowIndex).Value
                            End If

                            Application.DoEvents()

                            If Action = "Delete User" Then
                                'Check for TFT machine
                                If eDataTransfer.IsTFTMachine(1) Then
                                    Application.DoEvents()
                                    ' TFT devices take the SSR delete with the user code as a
                                    ' string; others use DeleteEnrollData. Both pass the same
                                    ' literal 12.
                                    IsUserDeleted = eDataTransfer.SSR_DeleteEnrollData(1, StaffCodeInDevice, 12)
                                Else
                                    Application.DoEvents()
                                    IsUserDeleted = eDataTransfer.DeleteEnrollData(1, StaffCodeInDevice, 1, 12)
                                End If
                                If dsEmployeeBiometricDetails IsNot Nothing Then
                                    dsEmployeeBiometricDetails.Tables(0).Rows(RowIndex).Delete()
                                End If
                                dgEmployeeBiometricDetails.Refresh()

                            End If


                            If Action = "Modify Privilege" Then
                                If Not eDataTransfer.IsTFTMachine(1) Then
                                    ' Non-TFT devices change only the privilege. TFT devices
                                    ' rewrite the whole user record through SSR_SetUserInfo, using
                                    ' the grid's EmployeeNameInDB and EmployeePassword values, the
                                    ' new privilege and enabled set to True.
                                    IsUserDeleted = eDataTransfer.ModifyPrivilege(1, StaffCodeInDevice, 1, 12, PrivilegId)
                                Else
                                    eDataTransfer.SSR_SetUserInfo(1, StaffCodeInDevice, EmployeeNameInDB, EmployeePassword, PrivilegId, True)
                                End If
                            End If

                            setIncrementProgessBarValues()

                            If IsUserDeleted Then
                                TotalDeletedUsersCount = TotalDeletedUsersCount + 1
                            End If

                        End If
                    Catch ex As Exception
                    End Try
                    RowIndex = RowIndex + 1
                End While

                If NumberOfStaffSelected = 0 Then
                    MessageBox.Show("Please check atleast 1 user", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DeleteOrModifyPrivilegeOfUsersFromDevice = False
                Else
                    DeleteOrModifyPrivilegeOfUsersFromDevice = True
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        'Refresh the data after connected to the device
        eDataTransfer.RefreshData(1)

        'Enable the device
        eDataTransfer.EnableDevice(1, True)

        'Disconnect the connection
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False

    End Function


    ''' <summary>
    ''' Hands the connection settings to frmDownloadUserBio in the same way as the sync button, with
    ''' the same comm key check.
    ''' </summary>
    Private Sub btn_Download_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Download.Click

        Dim frm As New frmDownloadUserBio

        frm.ConnectionType = drp_ConnectionType.SelectedItem
        frm.IPAddress = txt_IpAddress.Text
        frm.CommKey = txt_CommKey.Text
        'DeviceId defined only when Device form grid passed
        frm.DeviceId = DeviceId
        frm.DeviceActivationCode = txt_DeviceActivationCode.Text

        frm.FaceDeviceType = drp_FaceDeviceType.Text

        If Not eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateInteger(frm.CommKey) Then
            MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        frm.ShowDialog()

    End Sub

    Private Sub btn_UnlckDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UnlckDoor.Click
        If CheckConnection() Then
            If IsValidActivatedDevice Then
                ' The literal 30 is passed to ACUnlock. Only Disconnect follows, with no
                ' RefreshData.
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
    ''' Reads the serial number from the device into the form without the activation check. An empty
    ''' or Nothing result leaves the current text.
    ''' </summary>
    Private Sub lnk_SerialNumber_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SerialNumber.LinkClicked
        If CheckConnection() Then
            Dim serialnumber As String = ""
            eDataTransfer.GetSerialNumber(1, serialnumber)
            If Not serialnumber Is Nothing AndAlso Not serialnumber = "" Then
                txt_SerialNo.Text = serialnumber
            End If
        End If
        eDataTransfer.Disconnect()
    End Sub

    ''' <summary>
    ''' Used to download the selected users from the device to DB
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DownloadUsersToDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadUsersToDBToolStripMenuItem.Click

        ' Copies the checked grid users from the device into the database. The progress step is
        ' based on the device's total user count, because DownloadUsersFromDevicetoDB advances the
        ' bar for every device user, checked or not.
        DisableControls()

        'Initial values to progress bar
        SetInitialValuesForProgessBar()

        'Refresh the screen
        Application.DoEvents()

        If CheckConnection() Then

            'Refresh the screen
            Application.DoEvents()

            Dim UserCount As Integer
            Dim DeviceIp As String = ""
            Dim DeviceConnectionType As String = ""

            If IsValidActivatedDevice Then
                'Initial value to progress bar increment
                ProgressBarIncrementValue = 100

                'Get the count of users
                eDataTransfer.GetDeviceStatus(1, 2, UserCount)

                'Set the ProgressBarIncrementValue based on the total number of users
                ProgressBarIncrementValue = 100 / (UserCount)

                DeviceIp = txt_IpAddress.Text
                DeviceConnectionType = drp_ConnectionType.SelectedItem

                DownloadUsersFromDevicetoDB()
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

        'Enable the device
        eDataTransfer.EnableDevice(1, True)

        'Disconnect the device
        eDataTransfer.Disconnect()

        'Enable the controls which were disabled during data download
        EnableControls()
    End Sub

    ''' <summary>
    ''' To get the no of fingerprint templates and face templates available for the given staff
    ''' </summary>
    ''' <param name="DeviceEmployeeCode">User id </param>
    ''' <param name="FPCount">Returns the count of fingerprint templates available for the given staff</param>
    ''' <param name="FaceCount">Returns the count of facial templates available for the given staff</param>
    ''' <remarks></remarks>
    Sub GetUserFPAndFaceCount(ByVal DeviceEmployeeCode As String, ByRef FPCount As String, ByRef FaceCount As String, ByRef objErrorObj As eTimeTrackLiteLibrary.Data.Common.ErrorObj, ByVal FirmwareVersion As String, ByVal BioVersion As String, ByVal ISFace As Boolean, ByVal IsTFT As Boolean, ByRef PalmCount As String, ByVal ISPalm As Boolean)

        ' Returns fingerprint, face and palm counts for one user. Each count is a small number:
        ' face and palm are at most 1. Any exception not caught inside is put into
        ' objErrorObj.Message as ex.ToString, and the ByRef counts are then left unassigned.
        Try

            Dim no As Integer
            objErrorObj.Message = ""
            Dim FingerCount As Integer = 0
            Dim VeinCount As Integer = 0
            Dim FaceTempCount As Integer = 0
            Dim Index As Integer = 0
            Dim Size As Integer

            If BioVersion = "10" Then
                Dim tmpData As String = ""
                Dim ValidFlag As Integer = 0
                Dim sRevision As String = ""
                ' For example, firmware "Ver 6.60 x" gives Substring(3, 6) = " 6.60 ", which trims
                ' to "6.60" = 6.6. If that slice contains "(", as in "Ver 6.6(b", only four
                ' characters are taken: " 6.6". A firmware string shorter than nine characters
                ' throws and goes to the outer catch.
                sRevision = Trim(FirmwareVersion.Substring(3, 6))

                If sRevision.Contains("(") Then
                    sRevision = Trim(FirmwareVersion.Substring(3, 4))
                End If

                'To get the Finger Template only for the given User in a given Machine Number,and here return type is string.
                If CDbl(sRevision) >= 6.6 And ISFace Then
                    For no = 0 To 9
                        Dim UserPrivilege As Integer = 0
                        If eDataTransfer.GetUserTmpExStr(1, DeviceEmployeeCode, no, UserPrivilege, tmpData, ValidFlag) Then
                            FingerCount = FingerCount + 1
                        End If
                    Next

                ElseIf CDbl(sRevision) >= 6.6 Then
                    For no = 0 To 9
                        Dim UserPrivilege As Integer = 0
                        Dim UserPrivilege1 As Integer = 0
                        If eDataTransfer.GetUserTmpExStr(1, DeviceEmployeeCode, no, UserPrivilege1, tmpData, UserPrivilege) Then
                            FingerCount = FingerCount + 1
                        End If
                    Next
                Else


                    Dim tempdata As String = ""
                    Dim Templength As Integer = 0
                    If eDataTransfer.SSR_GetUserTmpStr(1, DeviceEmployeeCode, 15, tempdata, Templength) Then
                        If Not Templength = 0 Then FingerCount = FingerCount + 1
                    End If
                End If
            Else

                ' In the version-9 path, TFT devices count every finger index that reads. Non-TFT
                ' devices stop at the first index that fails: fingers at 0, 1 and 3 count as 3 on
                ' TFT but 2 otherwise. CInt on a non-numeric code throws into the outer catch.
                While Index <= 9
                    Dim tmpData As String = ""
                    Dim ValidFlag As Integer = 0
                    If IsTFT Then
                        Dim UserPrivilege As Integer = 0
                        If eDataTransfer.GetUserTmpExStr(1, DeviceEmployeeCode, Index, UserPrivilege, tmpData, ValidFlag) Then
                            FingerCount = FingerCount + 1
                        End If
                    Else
                        If eDataTransfer.GetUserTmpStr(1, CInt(DeviceEmployeeCode), Index, tmpData, ValidFlag) Then
                            FingerCount = FingerCount + 1
                        Else
                            Exit While
                        End If
                    End If
                    Index = Index + 1
                End While

            End If

            'get face template 
            Dim FaceUserId As String = ""

            ' The size is passed as an in/out buffer length of 131072. A face counts only when the
            ' call succeeds and returns a nonzero size, so FaceTempCount is 0 or 1.
            If ISFace Then
                'Set the size as face template buffer size
                Size = 128 * 1024
                Dim strFaceBin(Size) As Byte
                Dim sFace As String

                'initialize the buffer size to total face template buffer size
                Size = 128 * 1024
                'To Get the face template of the user by User ID, and here the return type is string
                If eDataTransfer.GetUserFaceStr(1, DeviceEmployeeCode, 50, sFace, Size) Then
                    If Size <> 0 Then
                        FaceUserId = sFace

                        FaceTempCount = FaceTempCount + 1
                    End If
                End If
            End If

            Dim PalmData As New List(Of BioDataBioTemplate)
            Dim IsWow64 As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
            If IsWow64.IndexOf("64") <= 0 Then

                Try
                    If ISPalm Then
                        ' The filter is tab-separated, for example "Type=8" followed by a tab and
                        ' "Pin=1001". The read buffer is sized as TotalRecords × 3500 × 6: with 2
                        ' records it is 42000.
                        Dim WhereClause As String = String.Format("Type={0}" & vbTab & "Pin={1}", "8", DeviceEmployeeCode)
                        Dim TotalRecords As Integer = eDataTransfer.SSR_GetDeviceDataCount("Pers_Biotemplate", WhereClause, String.Empty)

                        Dim data As String = String.Empty
                        Dim bufferLength As Integer = 0
                        Dim readSuccess As Boolean = True
                        Const recordCountInSingleCall As Integer = 6
                        Dim loopcount As Integer = 0
                        ' Tries the read at most three times. Failures at loopcount 0 and 1 go
                        ' round again, and a failure at loopcount 2 ends the loop with readSuccess
                        ' still False.
                        Do
                            data = String.Empty
                            bufferLength = TotalRecords * 3500 * recordCountInSingleCall
                            Dim lastIndex As String = String.Empty
                            Try
                                readSuccess = eDataTransfer.SSR_GetDeviceData(1, data, bufferLength, "Pers_Biotemplate", "*", WhereClause, lastIndex)

                            Catch exten As Exception

                                Dim errornumber As Integer = 0
                                readSuccess = False
                                eDataTransfer.GetLastError(errornumber)

                            End Try
                            If readSuccess = True Then
                                Exit Do
                            ElseIf readSuccess = False AndAlso loopcount = 2 Then
                                Exit Do
                            End If
                            loopcount = loopcount + 1
                        Loop
                        Dim veins As New List(Of String)()
                        If readSuccess Then
                            veins.Add(data)
                        End If

                        PalmData = New List(Of BioDataBioTemplate)()


                        For Each vein As String In veins

                            ' The data is split into lines, and element 0 is skipped as the
                            ' header. Each remaining line becomes one template. VeinCount becomes
                            ' 1 if any template was parsed, however many there are.
                            Dim biometrices() As String = vein.Split(New String() {vbLf, vbCrLf & vbCrLf}, StringSplitOptions.RemoveEmptyEntries)

                            For itemIndex As Integer = 1 To biometrices.Length - 1
                                Dim item As String = biometrices(itemIndex)
                                Dim bioTemplate As New BioDataBioTemplate()
                                getBioTemplateFromBuffer(biometrices(itemIndex), bioTemplate)
                                PalmData.Add(bioTemplate)
                            Next
                        Next

                        If PalmData.Count > 0 Then
                            VeinCount = VeinCount + 1
                        End If
                    End If

                Catch ex As Exception
                    ' A parse or device error here leaves VeinCount unchanged without reaching the
                    ' outer catch, so the finger and face counts are still returned.
                    VeinCount = VeinCount + 0
                End Try
            End If

            FPCount = FingerCount
            FaceCount = FaceTempCount
            PalmCount = VeinCount

        Catch ex As Exception
            objErrorObj.Message = ex.ToString
        End Try

    End Sub

    ''' <summary>
    ''' Used to split the template to a single biometrics
    ''' </summary>
    ''' <param name="buffer">Biometric Template buffer</param>
    ''' <param name="bioTemplate">Returns the BioTemplate object filled with values.</param>
    ''' <remarks></remarks>
    Private Sub getBioTemplateFromBuffer(ByVal buffer As String, ByRef bioTemplate As BioDataBioTemplate)
        ' Reads the first ten comma-separated fields of one template line. For example,
        ' "a,1,c,d,2,0,g,h,3,T" gives Valid 1, Version "2.0", BiodataIndex 3 and BiodataTemplate
        ' "T". Biotype is always set to "Palm".
        Dim I As Integer = 1
        While I <= 10
            Dim item As String

            ' When no comma remains, the rest of the buffer is the field, which is how the tenth
            ' field takes everything left. A comma at position 0 also takes the whole rest,
            ' because the test is `> 0`.
            If buffer.IndexOf(",") > 0 Then
                item = buffer.Substring(0, buffer.IndexOf(","))
            Else
                item = buffer
            End If
            bioTemplate.Biotype = "Palm"
            Select Case I
                Case 2

                    bioTemplate.Valid = Int32.Parse(item)
                    Exit Select

                Case 5

                    bioTemplate.Version = item
                    Exit Select

                Case 6

                    bioTemplate.Version = Convert.ToString(bioTemplate.Version + ".") & item
                    Exit Select

                Case 9

                    bioTemplate.BiodataIndex = Int32.Parse(item)
                    Exit Select

                Case 10

                    bioTemplate.BiodataTemplate = item
                    Exit Select

            End Select

            ' When no comma remains, IndexOf returns -1 and Substring(0) keeps the buffer, so any
            ' further passes reread the same last field.
            buffer = buffer.Substring(buffer.IndexOf(",") + 1)
            I += 1
        End While
    End Sub

    ''' <summary>
    ''' Downloads the users, Cards, fingerprint template ,Face Template from device to server
    ''' </summary>
    ''' <remarks></remarks>
    Sub DownloadUsersFromDevicetoDB()

        ' Walks every user on the device and saves only those whose code matches a checked grid
        ' row. Cards, finger templates and the face photo or template are sent to SaveEmployeeBio,
        ' and a summary of the counts follows. The counters count templates read, not successful
        ' saves, except UserCounter, which counts users saved without error.
        Dim UserId As String
        Dim UserName As String = ""
        Dim UserPassword As String = ""
        Dim UserPrivilegeCode As Integer = 0

        'Initiallize the counters
        Dim UserCounter As Integer = 0
        Dim CardCounter As Integer = 0
        Dim FingerCounter As Integer = 0
        Dim FaceCounter As Integer = 0
        Dim VeinCounter As Integer = 0

        Dim Enabled As Boolean = False
        Dim ZkFingerVersion As String = ""
        Dim FirmwareVersion As String = ""

        Dim Is_face_available As Boolean = False

        'Read zk finger version option
        Try
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", ZkFingerVersion)
        Catch ex As Exception

        End Try


        Dim faceOn1 As String = ""
        Try
            eDataTransfer.GetSysOption(1, "FaceFunOn", faceOn1)
        Catch ex As Exception
        End Try

        If faceOn1 IsNot Nothing AndAlso Not faceOn1 = "" = True Then
            If faceOn1 = "1" Then
                Is_face_available = True
            End If
        End If


        If ZkFingerVersion IsNot Nothing Then

            If ZkFingerVersion = "" Or ZkFingerVersion <> "10" Then
                ZkFingerVersion = "9"
            End If

        Else
            ZkFingerVersion = "9"
        End If

        Application.DoEvents()

        'If function returns true ,read all the users form device
        If eDataTransfer.ReadAllUserID(1) Then

            eDataTransfer.ReadAllTemplate(1)

            Dim ContinueGetAllUserInfoLoop As Boolean = True
            Dim IsTFT As Boolean

            'Check whether the device is TFT Machine or not
            IsTFT = eDataTransfer.IsTFTMachine(1)

            'Refresh the screen
            Application.DoEvents()

            ' After each user read, the grid is searched for a checked row with the same code. The
            ' search also runs once after the final read returns False, but nothing is saved then
            ' because of the flag check below.
            While (ContinueGetAllUserInfoLoop)

                If IsTFT Then
                    ContinueGetAllUserInfoLoop = eDataTransfer.SSR_GetAllUserInfo(1, UserId, UserName, UserPassword, UserPrivilegeCode, Enabled)
                Else
                    ContinueGetAllUserInfoLoop = eDataTransfer.GetAllUserInfo(1, UserId, UserName, UserPassword, UserPrivilegeCode, Enabled)
                End If

                Dim CounterVariable As Integer = 0
                Dim FoundDeviceEmployeeCodeInDGV As Boolean = False
                While CounterVariable < dgEmployeeBiometricDetails.Rows.Count
                    Try
                        If CType(dgEmployeeBiometricDetails("check", CounterVariable), DataGridViewCheckBoxCell).EditedFormattedValue = True AndAlso UserId = dgEmployeeBiometricDetails("DeviceEmployeeCode", CounterVariable).Value Then
                            FoundDeviceEmployeeCodeInDGV = True
                            Exit While
                        End If
                    Catch ex As Exception
                    End Try
                    CounterVariable += 1
                End While

                If ContinueGetAllUserInfoLoop Then

                    setIncrementProgessBarValues()

                    If FoundDeviceEmployeeCodeInDGV Then

                        Dim dwCardNumber As String = ""
                        eDataTransfer.GetStrCardNumber(dwCardNumber)

                        ' Get the card details

                        If dwCardNumber <> "" And dwCardNumber <> "0" Then
                            CardCounter = CardCounter + 1
                        End If

                        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

                        'set the refresshing so that the progress bar gets updated
                        Application.DoEvents()

                        Dim FingerIndex, AccGroupId, count As Integer
                        AccGroupId = 1
                        ' AccGroup from the device control replaces the initial 1.
                        AccGroupId = eDataTransfer.AccGroup
                        count = 0
                        ' FingerTemplates and IndexList are kept in step: IndexList(i) is the
                        ' finger index of FingerTemplates(i). SaveEmployeeBio receives both lists.
                        Dim FingerTemplates As New ArrayList()
                        Dim IndexList As New ArrayList()

                        'Get the count of user fingerprint templates without image

                        If ZkFingerVersion = "10" Then
                            Dim sTmpData As String = ""

                            Try
                                eDataTransfer.GetFirmwareVersion(1, FirmwareVersion)
                            Catch ex As Exception
                            End Try

                            Dim sRevision As String = "0"
                            ' Unlike GetUserFPAndFaceCount, a firmware string that is missing or
                            ' shorter than nine characters leaves the revision at "0". This sends
                            ' the read down the single SSR path, whose template is saved with
                            ' finger index 0.
                            If FirmwareVersion IsNot Nothing AndAlso FirmwareVersion.Length >= 9 Then sRevision = Trim(FirmwareVersion.Substring(3, 6))

                            If sRevision.Contains("(") Then
                                sRevision = Trim(FirmwareVersion.Substring(3, 4))
                            End If

                            If CDbl(sRevision) >= 6.6 And Is_face_available Then
                                For j As Integer = 0 To 9
                                    Dim ivalidFlag As Integer = 0
                                    Dim iUserPrivilege As Integer = 0
                                    If eDataTransfer.GetUserTmpExStr(1, UserId, j, iUserPrivilege, sTmpData, ivalidFlag) Then 'To get the  Finger Template only for the given User in a given Machine Number,and here sTmpData is string
                                        FingerTemplates.Add(sTmpData)
                                        IndexList.Add(j)
                                        FingerCounter = FingerCounter + 1
                                    End If
                                Next j
                            ElseIf CDbl(sRevision) >= 6.6 Then
                                For j As Integer = 0 To 9
                                    Dim ivalidFlag As Integer = 0
                                    Dim iUserPrivilege As Integer = 0
                                    If eDataTransfer.GetUserTmpExStr(1, UserId, j, iUserPrivilege, sTmpData, ivalidFlag) Then 'To get the  Finger Template only for the given User in a given Machine Number,and here sTmpData is string
                                        FingerTemplates.Add(sTmpData)
                                        IndexList.Add(j)
                                        FingerCounter = FingerCounter + 1
                                    End If
                                Next j
                            Else
                                Dim TempData As String = ""
                                Dim Templength As Integer = 0
                                If eDataTransfer.SSR_GetUserTmpStr(1, UserId, 15, TempData, Templength) Then
                                    If Not Templength = 0 Then
                                        FingerTemplates.Add(TempData)
                                        IndexList.Add(0)
                                        FingerCounter = FingerCounter + 1
                                    End If

                                End If
                            End If
                        Else

                            While count <= 9

                                Dim sTmpData As String = ""
                                Dim iFpLen As Integer = 0

                                If IsTFT Then
                                    Dim iUserPrivilege As Integer = 0
                                    If eDataTransfer.GetUserTmpExStr(1, UserId, count, iUserPrivilege, sTmpData, iFpLen) Then
                                        FingerTemplates.Add(sTmpData)
                                        IndexList.Add(count)
                                        FingerCounter = FingerCounter + 1
                                    End If
                                Else
                                    If eDataTransfer.GetUserTmpStr(1, CInt(UserId), count, sTmpData, iFpLen) Then
                                        FingerTemplates.Add(sTmpData)
                                        IndexList.Add(count)
                                        FingerCounter = FingerCounter + 1
                                    Else
                                        Exit While
                                    End If
                                End If
                                count = count + 1

                            End While

                        End If

                        Dim FaceData As String = ""
                        Dim FacePhotoFlag As String = "0"

                        If Is_face_available Then


                            'Check Face option available

                            'Set the size as face template buffer size
                            Dim size As Integer = 128 * 1024
                            Dim strFaceBin(size) As Byte
                            Dim sFace As String

                            'initialize the buffer size to total face template buffer size
                            size = 128 * 1024

                            'Check and download the face template
                            Dim intFaceTempIndex As Integer = 50
                            ' "FaceTMP" devices give a photo named "<UserId>.jpg", read into a 1
                            ' MB buffer. The first Size1 bytes are Base64-encoded, encrypted with
                            ' Encryption64.Encrypt, and marked with FacePhotoFlag "121". Other
                            ' devices give the face template at index 50, which is encrypted and
                            ' saved with the flag left at "0".
                            If drp_FaceDeviceType.Text = "FaceTMP" Then
                                Dim strFacePhotoName As String = UserId & ".jpg"
                                Dim arrFacePhoto(1024 * 1024) As Byte
                                Dim Size1 As Integer = 0
                                If eDataTransfer.GetUserFacePhotoByName(1, strFacePhotoName, arrFacePhoto(0), Size1) Then
                                    If Size1 <> 0 Then
                                        ' MemoryStream over (arr, 0, Size1) followed by ToArray
                                        ' copies only the Size1 bytes the device filled, not the
                                        ' whole 1 MB buffer.
                                        Dim bmpStream As New MemoryStream(arrFacePhoto, 0, Size1)
                                        Try
                                            Dim bImage() As Byte = bmpStream.ToArray()
                                            Dim base64String As String = Convert.ToBase64String(bImage)
                                            Dim objenc64 As New eTimeTrackLiteLibrary.Utilities.Encryption64
                                            FaceData = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(base64String, "ENCRYPTION_KEY_PLACEHOLDER")
                                            FaceCounter = FaceCounter + 1
                                            FacePhotoFlag = "121"
                                        Finally
                                            If bmpStream IsNot Nothing Then
                                                DirectCast(bmpStream, IDisposable).Dispose()
                                            End If
                                        End Try
                                    End If
                                End If
                            Else
                                If eDataTransfer.GetUserFaceStr(1, UserId, intFaceTempIndex, sFace, size) Then
                                    If size <> 0 Then

                                        Dim userBuff As String = sFace
                                        Dim Obj As New eTimeTrackLiteLibrary.Utilities.Encryption64
                                        FaceData = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(userBuff, "ENCRYPTION_KEY_PLACEHOLDER")
                                        FaceCounter = FaceCounter + 1

                                    End If
                                End If
                            End If


                        End If

                        'Get User id form Employee with the device staff code 
                        Dim EmployeeId1 As Int32 = 0
                        Dim DeviceStaffCode As String = ""
                        Dim IntDefaultDepartmentId As Int32

                        ' FingerIndex starts as the device privilege and is passed to the employee
                        ' lookup. If it differs from the device privilege afterwards, the device
                        ' privilege is written to the employee below.
                        FingerIndex = UserPrivilegeCode
                        DeviceStaffCode = ""
                        eTimeTrackLiteLibrary.Manage.EmployeeManagement.getEmployeeIdbyDeviceCode(UserId, Main.objLoginUser.UserId, EmployeeId1, ObjError, FingerIndex, DeviceStaffCode, "", IntDefaultDepartmentId)


                        ' Each step runs only if the previous one left Message empty. A user whose
                        ' code matches no employee gets no bio save, no privilege save and no
                        ' count.
                        If ObjError.Message = "" Then
                            eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeeBio(EmployeeId1, UserPassword, dwCardNumber, AccGroupId, FingerTemplates, FaceData, ZkFingerVersion, ObjError, IndexList, FacePhotoFlag, -1)
                        End If


                        If ObjError.Message = "" AndAlso (FingerIndex <> UserPrivilegeCode) Then
                            FingerIndex = UserPrivilegeCode
                            eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeePrivilege(EmployeeId1, FingerIndex.ToString(), ObjError)
                        End If
                        If ObjError.Message = "" Then UserCounter = UserCounter + 1
                    End If

                End If

            End While

            ProgressBar_Calculate.Value = 100

            'Set the download stats 

            Dim DownloadStatsMessage As String = "Download Stats: " & vbNewLine & vbNewLine
            DownloadStatsMessage = DownloadStatsMessage & "Users: " & UserCounter & vbNewLine
            DownloadStatsMessage = DownloadStatsMessage & "Cards: " & CardCounter & vbNewLine
            DownloadStatsMessage = DownloadStatsMessage & "Fingerprints: " & FingerCounter & vbNewLine
            DownloadStatsMessage = DownloadStatsMessage & "Faces: " & FaceCounter & vbNewLine

            'Show the download summary in a message box
            MessageBox.Show(DownloadStatsMessage, "Download Stats")

        End If

    End Sub

    ''' <summary>
    ''' Checks or unchecks every row to match the box.
    ''' </summary>
    Private Sub chk_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged

        If chk_All.Checked Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If

    End Sub

#End Region

#Region " Edit Time Zone Settings "

    ''' <summary>
    ''' Time zone editing is for access-control devices only, which GetACFun detects. This form's
    ''' connection is closed before frmUpdateTimeZones opens, and that dialog is given the
    ''' connection settings instead.
    ''' </summary>
    Private Sub btn_TZSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TZSettings.Click
        If CheckConnection() Then
            If IsValidActivatedDevice Then
                Dim AclockFunction As Integer = 0
                If Not eDataTransfer.GetACFun(AclockFunction) Then
                    MessageBox.Show("Only Access Control Device support this function.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    eDataTransfer.Disconnect()
                    Exit Sub
                End If
                eDataTransfer.Disconnect()
                Dim frm As New frmUpdateTimeZones
                frm.IpAddress = txt_IpAddress.Text
                frm.ConnectionType = drp_ConnectionType.SelectedItem
                frm.CommKey = txt_CommKey.Text
                frm.ShowDialog()
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                eDataTransfer.Disconnect()
                Exit Sub
            End If

        End If
        eDataTransfer.Disconnect()
    End Sub

#End Region

#Region " Edit Group Settings "

    ''' <summary>
    ''' Uses the same access-control test and hand-off as the time zone button, but opens
    ''' frmGrpTimeZone.
    ''' </summary>
    Private Sub btn_GrpSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GrpSettings.Click


        If CheckConnection() Then
            If IsValidActivatedDevice Then
                Dim AclockFunction As Integer = 0
                If Not eDataTransfer.GetACFun(AclockFunction) Then
                    MessageBox.Show("Only Access Control Device support this function.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    eDataTransfer.Disconnect()
                    Exit Sub
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                eDataTransfer.Disconnect()
                Exit Sub
            End If
            eDataTransfer.Disconnect()
            Dim frm As New frmGrpTimeZone
            frm.IpAddress = txt_IpAddress.Text
            frm.ConnectionType = drp_ConnectionType.SelectedItem
            frm.CommKey = txt_CommKey.Text
            frm.ShowDialog()
        End If
        eDataTransfer.Disconnect()
    End Sub

#End Region

#Region " Upload Greeting to Device "

    ''' <summary>
    ''' Opens the greeting upload without connecting. The dialog receives a Device object holding
    ''' only the connection and activation fields.
    ''' </summary>
    Private Sub btn_UploadGreeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UploadGreeting.Click
        Dim frm As New frmUploadGreetingToDevice
        Dim objDevice As New Device()
        objDevice.ConnectionType = drp_ConnectionType.SelectedItem
        objDevice.IpAddress = txt_IpAddress.Text
        objDevice.CommKey = txt_CommKey.Text
        objDevice.DeviceId = DeviceId
        objDevice.DeviceActivationCode = txt_DeviceActivationCode.Text
        frm.objDevice = objDevice
        frm.ShowDialog()
    End Sub

#End Region

#Region " Clear Greetings "
    Private Sub btn_clearGreetings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clearGreetings.Click
        If CheckConnection() Then
            If IsValidActivatedDevice Then

                ' The device data is refreshed only after a successful clear, and it precedes the
                ' success message.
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
#End Region

#Region " View Data Download Status "

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

#End Region

#Region "Generate audit log"
    ''' <summary>
    ''' Fills the IP, time and URL fields of an audit entry in place. The time is local, with the
    ''' hour in 24-hour form, so 2:05:09 PM is written as 14:05:09.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As eTimeTrackLiteLibrary.Data.Master.AuditLogs)
        Dim ipAddress As String = eTimeTrackLiteLibrary.Utilities.CommonFunctions.GetIpAddress()

        objAuditLog.IPAddress = ipAddress
        objAuditLog.LogDateTime = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Device From"
    End Sub

#End Region

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub
End Class
