' Shows a form for adding a new device record or editing an existing one, with connection,
' direction, type and location settings. On load, the combo boxes are filled from fixed string
' arrays and from the library's location list. When DeviceId is non-zero, the stored record is
' then fetched and its codes are mapped back to the display strings. Saving maps those display
' strings back to short codes, fills a Device object and either updates or adds it. The outcome is
' read from ErrorObj.Message, and the caller is told through IsDirty. A separate button tests a
' TCP/IP or USB connection through eDataTransfer.
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary

Public Class frmDeviceDetails
    ''' <summary>
    ''' Read by the caller after the form closes to decide whether its device list needs reloading.
    ''' It is set to True after a successful save.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Zero means a new device and selects the add path in SaveDeviceDetails. Any other value
    ''' selects edit mode and is the id that gets loaded and updated.
    ''' </summary>
    Public DeviceId As Integer
    Private Sub frmDeviceDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DeviceId <> 0 Then
            LoadDetails()
        End If

        ' The direction list also sets its default selection, "Alternate In/Out Device", which the
        ' later LoadDetails call replaces with the stored direction.
        LoadDeviceDirection()
        LoadConnectionType()
        LoadControllerType()
        LoadComPort()
        LoadBaudRates()
        LoadDeviceLocation()
        ' Runs after every list is bound, so the SelectedItem assignments in LoadDetails can find
        ' matching items.
        If DeviceId <> 0 Then
            LoadDetails()
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        SaveDeviceDetails()
        IsDirty = True
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
        IsDirty = False
    End Sub

    Sub SaveDeviceDetails()
        Dim errorRtnObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim deviceDetails As New eTimeTrackLiteLibrary.Data.Master.Device
        Dim successMsg As String = ""
        ' The selected string is stored as it is, so it must match the "Tcp/IP" literal used below
        ' and in the other handlers.
        deviceDetails.ConnectionType = drp_ConnectionType.SelectedItem
        ' Turns display text into the stored code. These strings must stay in step with
        ' LoadDeviceDirection and with the reverse mapping in LoadDetails. If nothing matches,
        ' DeviceDirection keeps whatever value a new Device starts with.
        If drp_DeviceDiretion.SelectedItem = "In Device" Then
            deviceDetails.DeviceDirection = "in"
        ElseIf drp_DeviceDiretion.SelectedItem = "Out Device" Then
            deviceDetails.DeviceDirection = "out"
        ElseIf drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device" Then
            deviceDetails.DeviceDirection = "altinout"
        ElseIf drp_DeviceDiretion.SelectedItem = "System Direction(In/Out) Device" Then
            deviceDetails.DeviceDirection = "inout"
        End If

        deviceDetails.DeviceFName = Trim(txt_DeviceFName.Text)
        deviceDetails.DeviceSName = Trim(txt_DeviceShortName.Text)
        deviceDetails.DownLoadType = 1
        deviceDetails.DeviceLocation = Trim(drp_DeviceLocation.Text)
        ' If no radio button is checked, DeviceType keeps the Device default.
        If rbtn_Attendance.Checked = True Then
            deviceDetails.DeviceType = "Attendance"
        ElseIf rbtn_Canteen.Checked = True Then
            deviceDetails.DeviceType = "Canteen"
        ElseIf rbtn_Access.Checked = True Then
            deviceDetails.DeviceType = "Access"
        End If
        ' Only Tcp/IP keeps the typed IP address. Baud rate and COM port are written as empty
        ' strings in both branches.
        If deviceDetails.ConnectionType = "Tcp/IP" Then
            deviceDetails.IpAddress = Trim(txt_IpAddress.Text)
            deviceDetails.BaudRate = ""
            deviceDetails.ComPort = ""
        Else
            deviceDetails.IpAddress = ""
            deviceDetails.BaudRate = ""
            deviceDetails.ComPort = ""
        End If
        deviceDetails.SerialNumber = Trim(txt_SerialNo.Text)
        deviceDetails.DeviceId = Me.DeviceId

        deviceDetails.CommKey = Trim(txt_CommKey.Text)
        ' A blank comm key is stored as "0", the same value the connection test treats as "no
        ' password".
        If Trim(txt_CommKey.Text) = "" Then
            deviceDetails.CommKey = "0"
        End If

        deviceDetails.DeviceActivationCode = Trim(txt_DeviceActivationCode.Text)
        ' Edit mode updates the record by id. Otherwise AddDevice is called with the current
        ' DeviceId.
        If Me.DeviceId <> 0 Then
            deviceDetails.DeviceId = Me.DeviceId
            eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceById(deviceDetails, errorRtnObj)
            successMsg = "Updated"
        Else
            eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDevice(DeviceId, deviceDetails, errorRtnObj)
            successMsg = "Added"
        End If

        ' An empty message means success. On failure the form stays open with the user's entries
        ' intact so they can be corrected and saved again.
        If errorRtnObj.Message = "" Then
            MessageBox.Show("Device " + successMsg + " Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.IsDirty = True
            Me.Close()
        Else
            MessageBox.Show(errorRtnObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Sub LoadDeviceLocation()
        Dim errorRtnObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim dtDevice As System.Collections.ArrayList
        dtDevice = New Collections.ArrayList
        errorRtnObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Fills the ArrayList passed in. On error, the location combo is left without a data
        ' source, and the remaining load steps still run.
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetLocationlist(dtDevice, errorRtnObj)
        If errorRtnObj.Message <> "" Then
            MessageBox.Show(errorRtnObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        drp_DeviceLocation.DataSource = dtDevice
    End Sub

    Sub LoadDeviceDirection()


        ' These four strings are the exact keys matched in SaveDeviceDetails and LoadDetails.
        Dim direction(3) As String
        direction(0) = "In Device"
        direction(1) = "Out Device"
        direction(2) = "Alternate In/Out Device"
        direction(3) = "System Direction(In/Out) Device"
        drp_DeviceDiretion.DataSource = direction
        drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device"

    End Sub

    Sub LoadConnectionType()
        ' Index 0 ("Tcp/IP") is selected on binding, so a new device defaults to a network
        ' connection.
        Dim connectionType(1) As String
        connectionType(0) = "Tcp/IP"
        connectionType(1) = "USB"
        drp_ConnectionType.DataSource = connectionType
    End Sub

    Sub LoadControllerType()
    End Sub

    Private Sub LoadBaudRates()

        ' "115200" is placed first so that it becomes the initial selection once bound.
        Dim baud(12) As String
        baud(0) = "115200"
        baud(1) = "300"
        baud(2) = "1200"
        baud(3) = "2400"
        baud(4) = "4800"
        baud(5) = "9600"
        baud(6) = "19200"
        baud(7) = "38400"
        baud(8) = "57600"
        baud(9) = "100"
        baud(10) = "230400"
        baud(11) = "460800"
        baud(12) = "921600"


        drp_BaudRate.DataSource = baud
    End Sub

    Sub LoadComPort()
        Dim port(9) As String
        port(0) = "Com1"
        port(1) = "Com2"
        port(2) = "Com3"
        port(3) = "Com4"
        port(4) = "Com5"
        port(5) = "Com6"
        port(6) = "Com7"
        port(7) = "Com8"
        port(8) = "Com9"
        port(9) = "Com10"


        drp_ComPort.DataSource = port

    End Sub

    ''' <summary>
    ''' Fires when the list is bound and again when LoadDetails sets the stored type, so the enabled
    ''' fields follow the current connection type. The baud-rate combo is disabled in both branches.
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
    ''' Checks the entered settings by connecting to the device, then disconnects, without saving
    ''' anything.
    ''' </summary>
    Private Sub btn_TestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TestConnection.Click
        Dim conSuccess As Boolean = False
        Dim tstIpAddress As String = ""
        Dim tstConn As String = ""
        tstIpAddress = Trim(txt_IpAddress.Text)

        tstConn = drp_ConnectionType.SelectedItem

        If (tstConn = "Tcp/IP") Then
            Dim productCode As String
            ' A comm key other than "" or "0" must validate as an integer before CInt is applied.
            ' Otherwise the user is told and the test stops before any connection is attempted.
            ' For example, "1234" sets password 1234, while blank or "0" sets password 0.
            If txt_CommKey.Text <> "" And txt_CommKey.Text <> "0" Then
                If eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateInteger(txt_CommKey.Text) Then
                    Dim num As Integer = CInt(txt_CommKey.Text)
                    eDataTransfer.SetCommPassword(num)
                Else
                    MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                eDataTransfer.SetCommPassword(0)
            End If


            ' Connects to the typed IP on fixed port 4370. The product code is then read with
            ' argument 1. If the connection succeeded but the trimmed code differs from the
            ' expected string, the session is closed and the test is reported as failed.
            conSuccess = eDataTransfer.Connect_Net(tstIpAddress, 4370)
            productCode = ""
            eDataTransfer.GetProductCode(1, productCode)
            If conSuccess And Trim(productCode) <> "x 2008" Then
                eDataTransfer.Disconnect()
                conSuccess = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ' The USB path uses no comm key and no product-code check.
            If eDataTransfer.Connect_USB(1) Then
                conSuccess = True
            Else
                conSuccess = False
            End If

        End If

        ' A successful test always ends by disconnecting, so no open session is left.
        If (conSuccess) Then
            eDataTransfer.Disconnect()
            MessageBox.Show("Connected to device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Sets the caption to show edit mode and fetches the record for DeviceId. On error it returns
    ''' early, leaving the controls at their defaults.
    ''' </summary>
    Sub LoadDetails()
        Me.Text = "Update Device"
        Dim errorRtnObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim device As New eTimeTrackLiteLibrary.Data.Master.Device
        device.DeviceId = Me.DeviceId
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetailsById(device, errorRtnObj)

        If errorRtnObj.Message <> "" Then
            MessageBox.Show(errorRtnObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Reverse of the mappings in SaveDeviceDetails: each stored code selects its display
        ' string, and an unknown code leaves the current selection unchanged.
        drp_ConnectionType.SelectedItem = device.ConnectionType

        If device.DeviceDirection = "in" Then
            drp_DeviceDiretion.SelectedItem = "In Device"
        ElseIf device.DeviceDirection = "out" Then
            drp_DeviceDiretion.SelectedItem = "Out Device"
        ElseIf device.DeviceDirection = "altinout" Then
            drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device"
        ElseIf device.DeviceDirection = "inout" Then
            drp_DeviceDiretion.SelectedItem = "System Direction(In/Out) Device"
        End If

        If device.DeviceType = "Attendance" Then
            rbtn_Attendance.Checked = True
        ElseIf device.DeviceType = "Canteen" Then
            rbtn_Canteen.Checked = True
        ElseIf device.DeviceType = "Access" Then
            rbtn_Access.Checked = True
        End If

        txt_DeviceFName.Text = device.DeviceFName
        txt_DeviceShortName.Text = device.DeviceSName
        txt_IpAddress.Text = device.IpAddress
        txt_SerialNo.Text = device.SerialNumber
        txt_CommKey.Text = device.CommKey
        ' These only match entries in the fixed baud and COM lists.
        drp_BaudRate.SelectedItem = device.BaudRate
        drp_ComPort.SelectedItem = device.ComPort
        ' Uses Text rather than SelectedItem, so a stored location that is not in the fetched list
        ' still appears in the box.
        drp_DeviceLocation.Text = device.DeviceLocation
        txt_DeviceActivationCode.Text = device.DeviceActivationCode

    End Sub

End Class
