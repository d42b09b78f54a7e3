' Collects the settings of an attendance, canteen or access device and saves them through the
' library's DeviceManagement, adding a new record or updating an existing one, and writes an admin
' audit entry for each attempt. On load the form fills its drop-downs with fixed lists and a
' location list from the library. Choosing a connection type switches which connection inputs are
' editable. Save rejects a reserved short name, then SaveDeviceDetails turns the on-screen labels
' into stored values and picks add or update from DeviceId. Test connection puts a temporary
' device control on the form, connects over the network or USB, and reports the result without
' saving anything.
Imports eTimeTrackLiteLibrary
Public Class frmAddDevice

    ''' <summary>
    ''' Public flag. Save sets it to True after each save attempt, and a successful save sets it
    ''' again before closing. Close sets it back to False.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Zero means the form adds a new device. Any other value makes SaveDeviceDetails update the
    ''' record with that id.
    ''' </summary>
    Public DeviceId As Integer
    Private Sub frmDeviceDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDeviceDirection()
        LoadConnectionType()
        LoadControllerType()
        LoadComPort()
        LoadBaudRates()
        LoadDeviceLocation()
        drp_FaceDeviceType.SelectedItem = "Normal"
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Only this exact text is rejected. The check uses the untrimmed text, but the name is
        ' trimmed when saved.
        If txt_DeviceShortName.Text = "Mobile" Then
            MessageBox.Show("Device short name cannot be 'Mobile'", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        SaveDeviceDetails()
        IsDirty = True
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
        IsDirty = False
    End Sub

    Public Sub SaveDeviceDetails()
        Dim objErr As New Data.Common.ErrorObj
        Dim objDevice As New Data.Master.Device
        Dim strAction As String = ""

        ' The display text is stored as it is, and later branches compare it with "Tcp/IP".
        objDevice.ConnectionType = drp_ConnectionType.SelectedItem

        ' Display labels map to stored codes, for example "Alternate In/Out Device" becomes
        ' "altinout". A label matching none of the four leaves DeviceDirection unset.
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
        objDevice.DownLoadType = 1
        objDevice.DeviceActivationCode = txt_DeviceActivationCode.Text
        objDevice.DeviceLocation = Trim(drp_DeviceLocation.Text)

        ' If no radio button is checked, DeviceType stays unset.
        If rbtn_Attendance.Checked = True Then
            objDevice.DeviceType = "Attendance"
        ElseIf rbtn_Canteen.Checked = True Then
            objDevice.DeviceType = "Canteen"
        ElseIf rbtn_Access.Checked = True Then
            objDevice.DeviceType = "Access"
        End If

        ' Only TCP/IP keeps an address. Baud rate and COM port are stored empty for both types, so
        ' a USB device is saved with all three fields blank.
        If objDevice.ConnectionType = "Tcp/IP" Then
            objDevice.IpAddress = Trim(txt_IpAddress.Text)
            objDevice.BaudRate = ""
            objDevice.ComPort = ""
        Else
            objDevice.IpAddress = ""
            objDevice.BaudRate = ""
            objDevice.ComPort = ""
        End If
        objDevice.SerialNumber = Trim(txt_SerialNo.Text)
        objDevice.DeviceId = DeviceId

        objDevice.CommKey = Trim(txt_CommKey.Text)

        ' A blank key is stored as "0". Test connection likewise treats "" and "0" alike and sends
        ' password 0.
        If Trim(txt_CommKey.Text) = "" Then
            objDevice.CommKey = "0"
        End If

        objDevice.FaceDeviceType = drp_FaceDeviceType.Text
        ' auditlog
        Dim objAuditLog As New Data.Master.AuditLogs
        objAuditLog.AuditLogType = "AdminAuditLogs"
        objAuditLog.UserName = Main.objLoginUser.Login
        GenerateAuditLog(objAuditLog)

        If DeviceId <> 0 Then
            objAuditLog.OperationType = "Update Device " & objDevice.DeviceSName
            objDevice.DeviceId = DeviceId
            Manage.DeviceManagement.UpdateDeviceById(objDevice, objErr)
            strAction = "Updated"
        Else
            objAuditLog.OperationType = "Add Device " & objDevice.DeviceSName
            Manage.DeviceManagement.AddDevice(DeviceId, objDevice, objErr)
            strAction = "Added"
        End If

        ' Success depends only on the error message being empty. On success the form closes. On
        ' failure it stays open with the entered values so the user can correct them.
        If objErr.Message = "" Then
            objAuditLog.Description = "Success."
            Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
            MessageBox.Show("Device " & strAction & " Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        Else
            objAuditLog.Description = "Failure."
            Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Public Sub LoadDeviceLocation()
        Dim objErr As New Data.Common.ErrorObj
        Dim LstArrayList As New System.Collections.ArrayList
        objErr = New Data.Common.ErrorObj
        ' If the lookup reports an error, the location list is left unbound and the message is
        ' shown instead.
        Manage.DeviceManagement.GetLocationlist(LstArrayList, objErr)

        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_DeviceLocation.DataSource = LstArrayList
        End If
    End Sub

    Public Sub LoadDeviceDirection()
        Dim DeviceDirects() = {"In Device", "Out Device", "Alternate In/Out Device", "System Direction(In/Out) Device"}
        drp_DeviceDiretion.DataSource = DeviceDirects
        ' New devices default to alternating in/out.
        drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device"
    End Sub

    Public Sub LoadConnectionType()
        Dim ConnType() = {"Tcp/IP", "USB"}
        drp_ConnectionType.DataSource = ConnType
    End Sub

    Public Sub LoadControllerType()
    End Sub
    Private Sub LoadBaudRates()
        Dim arrColl() = {"115200", "300", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "100", "230400", "460800", "921600"}
        drp_BaudRate.DataSource = arrColl
    End Sub

    Public Sub LoadComPort()
        Dim comArr() = {"Com1", "Com2", "Com3", "Com4", "Com5", "Com6",
            "Com7", "Com8", "Com9", "Com10"}
        drp_ComPort.DataSource = comArr
    End Sub


    ''' <summary>
    ''' Baud rate is disabled in both branches. TCP/IP enables only the IP box, and USB enables only
    ''' the COM port list.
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

    Private Sub btn_TestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TestConnection.Click
        ' The control is hosted on the form so it can be used, and it is removed again before the
        ' method returns, so repeated tests do not pile up controls.
        Dim axCZKEM1 As New Axzkemkeeper.AxCZKEM
        Me.Controls.Add(axCZKEM1)
        Dim bIsConnected As Boolean = False
        Dim strIpAddress As String = ""
        Dim strConnectionString As String = ""
        strIpAddress = Trim(txt_IpAddress.Text)

        strConnectionString = drp_ConnectionType.SelectedItem
        Dim machine_number As Integer = 1

        If strConnectionString = "Tcp/IP" Then
            ' A non-numeric key stops the test before any connection is tried. An empty key or "0"
            ' sends password 0.
            If txt_CommKey.Text <> "" And txt_CommKey.Text <> "0" Then
                If Utilities.CommonFunctions.ValidateInteger(txt_CommKey.Text) = True Then
                    Dim dwPassWord As Integer = CType(txt_CommKey.Text, Integer)
                    axCZKEM1.SetCommPassword(dwPassWord)
                Else
                    MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                axCZKEM1.SetCommPassword(0)
            End If

            ' The network connection uses the trimmed IP text and a fixed port.
            bIsConnected = axCZKEM1.Connect_Net(strIpAddress, 4370)

            Dim sProductCode As String

            axCZKEM1.GetProductCode(machine_number, sProductCode)

            ' A device that connects but returns a different trimmed product code is disconnected
            ' and counted as a failure, so the user sees a device-error message before the final
            ' result.
            If bIsConnected = True And Trim(sProductCode) <> "x 2008" Then
                axCZKEM1.Disconnect()
                bIsConnected = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            axCZKEM1.Visible = False
        Else
            ' USB testing ignores the IP and comm key fields and uses machine number 1.
            bIsConnected = axCZKEM1.Connect_USB(1)
        End If
        ' Disconnect is called on every path that reaches here, even when no connection was made.
        axCZKEM1.Disconnect()

        Me.Controls.Remove(axCZKEM1)

        If bIsConnected = True Then
            MessageBox.Show("Connected to device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    'Audit Logs
    Private Sub GenerateAuditLog(ByRef objAuditLog As Data.Master.AuditLogs)
        ' Fills the audit fields that add and update share. The timestamp uses a 24-hour sortable
        ' format, so 2:05:09 pm is written as "14:05:09" after the date part.
        Dim strIpAddress As String = Utilities.CommonFunctions.GetIpAddress
        objAuditLog.IPAddress = strIpAddress
        objAuditLog.LogDateTime = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Device From"
    End Sub
End Class
