' Provides a dialog for creating or editing a device greeting, held in the public
' objDeviceGreeting. On load it binds the greeting type and device lists, and a nonzero
' DeviceGreetingId switches the form to edit mode by fetching the stored record into the controls.
' Saving copies the controls back into the same object, then adds when the id is zero or updates
' otherwise. On success it sets IsDirty and closes the form.
Imports eTimeTrackLiteLibrary
Public Class frmDeviceGreetingDetails
    Public objDeviceGreeting As New Data.Master.DeviceGreeting
    Public IsDirty As Boolean = False
    Private Sub frmDeviceGreeting_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadDeviceGreetingTypes()
        LoadDevice()
        ' Both lists are bound first so that LoadDeviceGreetingDetails can select existing entries
        ' by SelectedValue.
        If objDeviceGreeting.DeviceGreetingId <> 0 Then
            LoadDeviceGreetingDetails()
        End If
    End Sub

    Public Sub LoadDeviceGreetingDetails()
        Me.btn_save.Text = "Update"
        Dim objError As New Data.Common.ErrorObj
        Manage.DeviceGreetingManagement.GetDeviceGreetingDetailsById(objDeviceGreeting, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK)
        Else
            ' The type is stored as text, so any value other than "Personal" selects the Public
            ' entry (253).
            If objDeviceGreeting.GreetingType = "Personal" Then
                drp_GreetingType.SelectedValue = 254
            Else
                drp_GreetingType.SelectedValue = 253
            End If
            txt_ValidMins.Text = objDeviceGreeting.ValidMinutes
            DTP_StartTime.Value = objDeviceGreeting.StartTime
            txt_Content.Text = objDeviceGreeting.Content
            ' A DeviceId of 0 selects the "All" entry that LoadDevice inserts.
            drp_Devices.SelectedValue = objDeviceGreeting.DeviceId
        End If
    End Sub


    ''' <summary>
    ''' The list holds exactly two fixed entries; only the displayed name is saved, as read from
    ''' drp_GreetingType.Text in btn_save_Click.
    ''' </summary>
    Public Sub LoadDeviceGreetingTypes()
        Dim objRecordList As New Data.Common.RecordList
        Dim objRecordListCollection As New ArrayList
        objRecordList.Id = 253
        objRecordList.Name = "Public"
        objRecordListCollection.Add(objRecordList)
        objRecordList = New Data.Common.RecordList
        objRecordList.Id = 254
        objRecordList.Name = "Personal"
        objRecordListCollection.Add(objRecordList)
        drp_GreetingType.DataSource = objRecordListCollection
        drp_GreetingType.ValueMember = "Id"
        drp_GreetingType.DisplayMember = "Name"
    End Sub

    Private Sub LoadDevice()
        Dim objDeviceCollection As New ArrayList
        Dim objError As New Data.Common.ErrorObj
        Manage.DeviceManagement.GetDeviceNamesList(objDeviceCollection, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' When no devices are returned, the combo is left unbound and no "All" entry is added.
        If objDeviceCollection.Count > 0 Then
            Dim objRecordList As New Data.Common.RecordList
            objRecordList.Id = 0
            objRecordList.Name = "All"
            ' Inserting at index 0 puts "All" with Id 0 first, so it is the default selection for
            ' a new greeting.
            objDeviceCollection.Insert(0, objRecordList)
            drp_Devices.DataSource = objDeviceCollection
            drp_Devices.ValueMember = "Id"
            drp_Devices.DisplayMember = "Name"
        End If
    End Sub

    Private Sub btn_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_save.Click
        Dim objError As New Data.Common.ErrorObj
        ' The saved value is the visible name, "Public" or "Personal", which is what the string
        ' comparison in LoadDeviceGreetingDetails expects.
        objDeviceGreeting.GreetingType = drp_GreetingType.Text

        ' An empty box is saved as 0 minutes. Any other text is converted implicitly to the
        ' property's type.
        If txt_ValidMins.Text = "" Then
            objDeviceGreeting.ValidMinutes = 0
        Else
            objDeviceGreeting.ValidMinutes = txt_ValidMins.Text
        End If
        ' The start time is stored as a 24-hour "yyyy-MM-dd HH:mm:ss" string rather than a date
        ' value.
        objDeviceGreeting.StartTime = DTP_StartTime.Value.ToString("yyyy-MM-dd HH:mm:ss")
        objDeviceGreeting.Content = Trim(txt_Content.Text)
        objDeviceGreeting.DeviceId = drp_Devices.SelectedValue
        ' An id of 0 means the record has not been saved yet, so it is added; otherwise the
        ' existing record is updated.
        If objDeviceGreeting.DeviceGreetingId = 0 Then
            Manage.DeviceGreetingManagement.AddDeviceGreeting(objDeviceGreeting, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Device Greeting Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' IsDirty lets the opener know that data changed; it stays False after an error or
                ' a plain close.
                IsDirty = True
                Me.Close()
            End If
        Else
            Manage.DeviceGreetingManagement.UpdateDeviceGreeting(objDeviceGreeting, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Device Greeting Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' This assignment runs after both branches, whether the call succeeded or not.
        LastAddedId = objDeviceGreeting.DeviceGreetingId
    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

End Class
