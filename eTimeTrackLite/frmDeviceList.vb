' Lets the user pick one device and returns its full details through objDevice. If objSourceDevice
' is set, that device is left out of the choices. objDevice is Nothing after closing, after an
' empty selection or after a failed lookup, so the opener can tell a real pick from a cancel.
Imports eTimeTrackLiteLibrary
Public Class frmDeviceList
    Public objDevice As Data.Master.Device
    Public objSourceDevice As Data.Common.RecordList
    Private Sub UpdateDevice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadDevice()
    End Sub

    Private Sub btn_Save_Click(sender As System.Object, e As System.EventArgs) Handles btn_Save.Click
        Dim objError As New Data.Common.ErrorObj
        ' With no selection there is nothing to look up, so the dialog returns Nothing.
        If drp_Device.SelectedValue Is Nothing Then
            objDevice = Nothing
            Me.Close()
            Return
        End If
        objDevice = New Data.Master.Device
        objDevice.DeviceId = drp_Device.SelectedValue
        Manage.DeviceManagement.GetDeviceDetailsById(objDevice, objError)
        ' A failed lookup discards the partly filled object, so the opener never receives an
        ' incomplete device.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            objDevice = Nothing
        End If
        Me.Close()
    End Sub

    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        objDevice = Nothing
        Me.Close()
    End Sub

    Public Sub LoadDevice()
        Dim objError As New Data.Common.ErrorObj
        Dim objDeviceCollection As New ArrayList
        Manage.DeviceManagement.GetDeviceNamesList(objDeviceCollection, objError)
        ' On a retrieval error the combo stays unbound and no message is shown.
        If objError.Message = "" Then
            If objSourceDevice IsNot Nothing Then
                For Each item As Data.Common.RecordList In objDeviceCollection
                    If item.Id = objSourceDevice.Id Then
                        ' Exit For must follow Remove, because changing an ArrayList invalidates
                        ' the running For Each enumerator.
                        objDeviceCollection.Remove(item)
                        Exit For
                    End If
                Next
            End If
            drp_Device.DataSource = objDeviceCollection
            drp_Device.ValueMember = "Id"
            drp_Device.DisplayMember = "Name"
        End If
    End Sub

End Class
