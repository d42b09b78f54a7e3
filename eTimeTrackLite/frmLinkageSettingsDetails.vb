' Provides a dialog for creating or editing a linkage setting that ties a trigger event at an
' input point to an action on a lock or auxiliary output of one controller. On load it fills the
' controller, trigger, input, output and action drop-downs from fixed id/name lists; it reads
' stored values back in only when ObjLinkageSetting already has an id. Saving copies the drop-down
' display texts into ObjLinkageSetting, adds or updates it through the management layer, and then
' queues a tab-separated controller command built from the drop-downs' ids. IsDirty and
' Main.LastAddedId are set on success so the caller can refresh.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmLinkageSettingsDetails

#Region "Global Decalarations"
    Dim ObjError As New ErrorObj
    ''' <summary>
    ''' Set to True only after a successful add or update, so the caller can tell whether the list
    ''' needs reloading.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Filled by the caller before showing the form; a LinkageSettingId of Nothing (the default)
    ''' means add mode, any other id means edit mode.
    ''' </summary>
    Public ObjLinkageSetting As New Data.Master.LinkageSetting
    Dim objArrControllerForLinkageSetting As New ArrayList
    Dim ObjControllerCommand As New Data.Master.ControllerCommand
#End Region

#Region "Events"

#Region "Form Events"

    Private Sub frmLinkageSettingsDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The drop-downs must be bound before LoadDetails runs, because LoadDetails selects items
        ' by setting their Text.
        LoadControllersForLinkageSetting()
        LoadTriggerCondition(drp_Triggercondition)
        LoadInputPointAddress(drp_InputPointAddress)
        LoadOutputPointAddress(drp_OutputPointAddress)
        LoadActionType()
        ' Preselects the controller from the setting; the command sent on save goes to
        ' ObjLinkageSetting.ControllerId.
        drp_Controller.SelectedValue = ObjLinkageSetting.ControllerId
        If ObjLinkageSetting.LinkageSettingId <> Nothing Then
            btn_Save.Text = "Save"
            LoadDetails()
        End If
    End Sub

#End Region

#Region "Button Events"

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' A fresh error object per save, so a message from an earlier attempt cannot block this
        ' one.
        ObjError = New ErrorObj
        ObjLinkageSetting.LinkageSettingName = Trim(txt_LinkageSettingName.Text)
        ' The display names are stored, not the ids; LoadDetails restores the selections by
        ' matching these same names.
        ObjLinkageSetting.EventType = drp_Triggercondition.Text
        ObjLinkageSetting.InAddr = drp_InputPointAddress.Text
        ObjLinkageSetting.OutType = drp_ActionType.Text
        ObjLinkageSetting.OutAddr = drp_OutputPointAddress.Text
        ObjLinkageSetting.OutTime = txt_Delay.Text
        ' An empty delay is stored as 0.
        If txt_Delay.Text = "" Then
            ObjLinkageSetting.OutTime = 0
        End If
        If ObjLinkageSetting.LinkageSettingId = Nothing Then
            'Add Function
            Manage.LinkageSettingManagement.AddLinkageSetting(ObjLinkageSetting, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Linkage Setting Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                ' Read after the add call, so if the add assigns LinkageSettingId, that id is the
                ' one reported and used as the command Index.
                Main.LastAddedId = ObjLinkageSetting.LinkageSettingId
                'Linkage setting command for Add & Edit
                LinkageSettingCommandForAddAndEdit(ObjLinkageSetting, ObjError)
                Me.Close()
            End If
        Else
            'Edit Function
            Manage.LinkageSettingManagement.UpdateLinkageSetting(ObjLinkageSetting, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Linkage Setting Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = ObjLinkageSetting.LinkageSettingId
                'Linkage setting command for Add & Edit
                LinkageSettingCommandForAddAndEdit(ObjLinkageSetting, ObjError)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

#End Region

#Region "Drop Down Events"

    Private Sub drp_ActionType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ActionType.SelectedIndexChanged
        ' Only the "Open" action shows the delay field; for "Close" and "Normal Open" it is
        ' hidden, but its text is still saved as OutTime.
        If drp_ActionType.Text = "Open" Then
            txt_Delay.Visible = True
            lbl_Delay.Visible = True
            lbl_Seconds.Visible = True
        Else
            txt_Delay.Visible = False
            lbl_Delay.Visible = False
            lbl_Seconds.Visible = False
        End If
    End Sub

#End Region

#End Region

#Region "Functions"

    Private Sub LoadControllersForLinkageSetting()
        ObjError = New ErrorObj
        ' Fills objArrControllerForLinkageSetting in place; the combo is bound only when no error
        ' is reported, otherwise it stays empty.
        Manage.ControllerManagement.GetControllerList(objArrControllerForLinkageSetting, ObjError)
        If ObjError.Message = "" Then
            drp_Controller.DataSource = objArrControllerForLinkageSetting
            drp_Controller.DisplayMember = "ControllerName"
            drp_Controller.ValueMember = "ControllerId"
        Else
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub LoadTriggerCondition(ByRef input As ComboBox)
        Dim objtype As Data.Common.RecordList = New Data.Common.RecordList
        Dim intcount As Integer = 0
        Dim arrGRecords As ArrayList = New ArrayList
        ' Names and ids are parallel arrays paired by index, so both must keep the same length and
        ' order; the ids have gaps, e.g. the seventh name pairs with "8".
        Dim strArrName() As String = New String() {"Normal Punch Open", "Punch during Normal Open Time Zone", "First-card Normal Open Punch", "Multi-card Open", "Emergency Password Open", "Open during Normal Open Time Zone", "Remote opening", "Remote closing", "Cancel Normal Open", "Too Short Punch Interval", "Punch during Invalid Time Zone", "Illegal Time Zone", "Illegal Access", "Anti-Passback", "Interlock", "Multi-card Authentication", "Unregistered Card", "Opening Timeout", "Card Expired", "Password Error", "Opened", "Closed", "Exit Button Open", "Auxiliary Input Point Disconnected", "Auxiliary Input Point Shorted", "Duress Password Open", "Opened Accidentally"}
        Dim strArrId() As String = New String() {"0", "1", "2", "3", "4", "5", "8", "9", "10", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "200", "201", "202", "220", "221", "101", "102"}
        input.ValueMember = "Id"
        input.DisplayMember = "Name"

        ' Builds one RecordList per pair; the combo shows Name and its SelectedValue is the Id
        ' string used in the controller command.
        While intcount < strArrName.Length
            objtype = New Data.Common.RecordList
            objtype.Id = strArrId.GetValue(intcount)
            objtype.Name = strArrName.GetValue(intcount).ToString
            arrGRecords.Add(objtype)
            objtype = Nothing
            intcount += 1
        End While
        input.DataSource = arrGRecords
    End Sub

    Private Sub LoadInputPointAddress(ByRef input As ComboBox)
        Dim objtype As Data.Common.RecordList = New Data.Common.RecordList
        Dim intcount As Integer = 0
        Dim arrGRecords As ArrayList = New ArrayList
        ' Entry 0 ("Any") stands for every input point in the generated command's InAddr.
        Dim strArrName() As String = New String() {"Any", "Door1", "Door2", "Door3", "Door4"}
        Dim strArrId() As String = New String() {"0", "1", "2", "3", "4"}
        input.ValueMember = "Id"
        input.DisplayMember = "Name"

        While intcount < strArrName.Length
            objtype = New Data.Common.RecordList
            objtype.Id = strArrId.GetValue(intcount)
            objtype.Name = strArrName.GetValue(intcount).ToString
            arrGRecords.Add(objtype)
            objtype = Nothing
            intcount += 1
        End While
        input.DataSource = arrGRecords
    End Sub

    Private Sub LoadOutputPointAddress(ByRef input As ComboBox)
        Dim objtype As Data.Common.RecordList = New Data.Common.RecordList
        Dim intcount As Integer = 0
        Dim arrGRecords As ArrayList = New ArrayList
        Dim strArrName() As String = New String() {"Lock1", "Lock2", "Lock3", "Lock4", "Auxiliary output 1", "Auxiliary output 2", "Auxiliary output 3", "Auxiliary output 4"}
        ' Lock and auxiliary entries share ids 1 to 4, so the id alone does not tell them apart;
        ' the command helper adds a flag from the display text.
        Dim strArrId() As String = New String() {"1", "2", "3", "4", "1", "2", "3", "4"}
        input.ValueMember = "Id"
        input.DisplayMember = "Name"

        While intcount < strArrName.Length
            objtype = New Data.Common.RecordList
            objtype.Id = strArrId.GetValue(intcount)
            objtype.Name = strArrName.GetValue(intcount).ToString
            arrGRecords.Add(objtype)
            objtype = Nothing
            intcount += 1
        End While
        input.DataSource = arrGRecords
    End Sub

    Private Sub LoadActionType()
        Dim objtype As Data.Common.RecordList = New Data.Common.RecordList
        Dim intcount As Integer = 0
        Dim arrGRecords As ArrayList = New ArrayList
        ' The "Open" text here must match the check in drp_ActionType_SelectedIndexChanged that
        ' shows the delay field.
        Dim strArrName() As String = New String() {"Close", "Open", "Normal Open"}
        Dim strArrId() As String = New String() {"1", "2", "3"}
        drp_ActionType.ValueMember = "Id"
        drp_ActionType.DisplayMember = "Name"

        While intcount < strArrName.Length
            objtype = New Data.Common.RecordList
            objtype.Id = strArrId.GetValue(intcount)
            objtype.Name = strArrName.GetValue(intcount).ToString
            arrGRecords.Add(objtype)
            objtype = Nothing
            intcount += 1
        End While
        drp_ActionType.DataSource = arrGRecords
    End Sub

    ''' <summary>
    ''' A local error object is used here, leaving the form's ObjError untouched.
    ''' </summary>
    Private Sub LoadDetails()
        Dim objError As New ErrorObj
        ' Refreshes ObjLinkageSetting in place from the store by its id before the controls are
        ' filled.
        Manage.LinkageSettingManagement.GetLinkageSettingDetailsById(ObjLinkageSetting, objError)
        If objError.Message = "" Then
            txt_LinkageSettingName.Text = ObjLinkageSetting.LinkageSettingName
            txt_Delay.Text = ObjLinkageSetting.OutTime
            drp_Triggercondition.Text = ObjLinkageSetting.EventType
            drp_InputPointAddress.Text = ObjLinkageSetting.InAddr
            ' Setting this Text can select a different action, which can fire SelectedIndexChanged
            ' and show or hide the delay field to match the stored action.
            drp_ActionType.Text = ObjLinkageSetting.OutType
            drp_OutputPointAddress.Text = ObjLinkageSetting.OutAddr
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The parameter names hide the form fields of the same names, so inside this method they refer
    ''' to the passed values.
    ''' </summary>
    Private Sub LinkageSettingCommandForAddAndEdit(ByVal ObjLinkageSetting As Data.Master.LinkageSetting, ByVal objError As ErrorObj)
        objError = New ErrorObj
        Dim strOutputFlag As String = ""
        'Get Controller Output Flag
        If drp_OutputPointAddress.Text.Contains("Auxiliary") Then
            strOutputFlag = 1
        Else
            strOutputFlag = 0
        End If
        ' Fields are joined by tab characters in key=value form, e.g. id 5 with "Remote opening",
        ' "Door1", "Lock2" and delay 3 gives "data update inoutfun Index=5", "EventType=8",
        ' "InAddr=1", "OutType=0", "OutAddr=2", "OutTime=3" with tabs between them. OutType here
        ' is the output flag, not the action chosen in drp_ActionType.
        ObjControllerCommand.ControllerCommandContent = "data update inoutfun Index=" & ObjLinkageSetting.LinkageSettingId & vbTab & _
            "EventType=" & CStr(drp_Triggercondition.SelectedValue) & vbTab & _
            "InAddr=" & CStr(drp_InputPointAddress.SelectedValue) & vbTab & _
            "OutType=" & strOutputFlag & vbTab & _
            "OutAddr=" & CStr(drp_OutputPointAddress.SelectedValue) & vbTab & _
            "OutTime=" & ObjLinkageSetting.OutTime 'Constant tab space used 
        ' The command is queued for the setting's controller; a failure is only shown in a message
        ' box, and the saved setting is left as it is.
        Manage.ControllerCommandManagement.AddLinkageSettingCommand(ObjControllerCommand, ObjLinkageSetting.ControllerId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

End Class
