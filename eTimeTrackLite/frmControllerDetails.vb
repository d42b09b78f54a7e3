' Edits one controller record, either new or already stored. On load it fills the dropdowns, and
' when the caller has set objController.ControllerId to a nonzero id it also reads the stored
' controller and its linkage settings back into the controls. On save, GetAntiPassback and
' GetInterLock turn the checkbox groups into numeric codes on objController, which also become
' "option set" command text. A new controller is added after a frmControllerCommands dialog has
' run; an existing one is updated and gets the same command queued. The Click handlers keep
' conflicting checkbox combinations apart, and IsDirty tells the caller that something was saved.
Imports eTimeTrackLiteLibrary

Public Class frmControllerDetails

    Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Set to True after each successful add or update, so the caller can tell whether its list
    ''' needs reloading.
    ''' </summary>
    Public IsDirty As Boolean = False
    Dim flag As Boolean = False
    ''' <summary>
    ''' The caller fills this before showing the form; a ControllerId of 0 means the form is adding
    ''' a new controller.
    ''' </summary>
    Public objController As New Data.Master.Controller()
    Dim objdataview As New DataView
    ''' <summary>
    ''' Not changed by this form; it is copied onto objController on save, so the caller must supply
    ''' it.
    ''' </summary>
    Public DoorIdList As ArrayList
    ''' <summary>
    ''' Built in btn_save_Click from the code GetAntiPassback has just written; for example, code 3
    ''' gives "option set AntiPassback=3;".
    ''' </summary>
    Dim AntiPassBackCommand As String
    Dim InterLockCommand As String
    Dim ObjControllerCommand As New eTimeTrackLiteLibrary.Data.Master.ControllerCommand
    Dim PreviousControllerName As String

    ''' <summary>
    ''' The order matters: the dropdown lists must exist before their Text is set, and LoadDetails
    ''' can only select a building location once LoadBuildingLocation has bound the list.
    ''' </summary>
    Private Sub frmControllerDetails_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadControllerType()
        LoadDoors()
        LoadBuildingLocation()
        LoadBaudRate()

        ' Setting to 2 Door Panel
        drp_ControllerType.Text = "2 Door Panel"
        ' The items are matched by their literal text, so these strings must be exactly as
        ' LoadDoors and LoadBaudRate add them.
        drp_Doors.Text = "2"
        drp_BaudRate.Text = "9600"
        dg_LinkageSetting.AutoGenerateColumns = False

        ' Only a stored controller has details and linkage settings to read; a new one keeps the
        ' defaults set above.
        If objController.ControllerId <> 0 Then

            LoadDetails()
            PopulateDatagridForLinkageSetting()

        End If

        ' The edit and delete buttons are usable only when the grid shows at least one linkage
        ' setting.
        If dg_LinkageSetting.RowCount > 0 Then
            btn_EditLinkageSetting.Enabled = True
            btn_DeleteLinkageSetting.Enabled = True
        Else
            btn_EditLinkageSetting.Enabled = False
            btn_DeleteLinkageSetting.Enabled = False
        End If

    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        Dim DoorCount As String = drp_Doors.Text
        ' Each call below reports failure by a non-empty Message, so a fresh ErrorObj keeps an
        ' earlier error from being shown again.
        ObjError = New Data.Common.ErrorObj()

        ' GetAntiPassback must run before the command text is built, since the text reads the code
        ' it writes. For a 2 Door Panel with both reader boxes checked and no interlock, the two
        ' strings join to "option set AntiPassback=3;option set InterLock=0;".
        GetAntiPassback(objController)
        AntiPassBackCommand = "option set AntiPassback=" & objController.AntiPassBack & ";"
        GetInterLock(objController)
        InterLockCommand = "option set InterLock=" & objController.InterLock & ";"
        objController.ControllerName = Trim(txt_ControllerName.Text)
        objController.Type = drp_ControllerType.Text
        objController.DoorCount = drp_Doors.Text
        ' When the building list was empty and never bound, SelectedValue is Nothing and CInt
        ' gives 0.
        objController.BuildingLocationId = CInt(drp_BuildingLocation.SelectedValue)
        objController.DoorIdList = DoorIdList
        objController.AutoSynchronizeDeviceTime = Chk_AutoSynchronizeDeviceTime.Checked
        objController.SwitchTwoDoorTwoWay = chk_SwitchTwoDoor.Checked

        ' Only the fields of the chosen link are written; the fields of the other link keep
        ' whatever values objController already had.
        If Rbtn_TCPIP.Checked = True Then
            objController.IPAddress = txt_IPAddress.Text
            objController.IPPortNo = txt_IPPortNo.Text
            objController.IsTCTIP = True
        Else
            objController.SerialPortNo = txt_SerialPortNo.Text
            objController.BaudRate = drp_BaudRate.Text
            objController.IsTCTIP = False
        End If

        If objController.ControllerId = 0 Then

            ' For a new controller, the command dialog runs before the add. It receives the panel
            ' type as selected and the combined anti-passback and interlock text.
            Dim objfrmControllerCommands As New frmControllerCommands()
            ' The dialog starts with the last id saved in this session, because the new controller
            ' has no id yet; the id is replaced once the add succeeds.
            objfrmControllerCommands.objControllerCommand.ControllerId = Main.LastAddedId
            objfrmControllerCommands.PanelType = drp_ControllerType.Text
            objfrmControllerCommands.SwitchTwoDoorTwoWay = chk_SwitchTwoDoor.Checked
            objfrmControllerCommands.AntiPassbackCommand = AntiPassBackCommand & InterLockCommand
            objfrmControllerCommands.ShowDialog()

            ' This runs after the dialog, so the dialog still saw "4 Door Panel". Only the stored
            ' record is turned into a 2 Door Panel with DoorCount "2".
            If chk_SwitchTwoDoor.Checked = True And drp_ControllerType.Text = "4 Door Panel" Then
                objController.Type = "2 Door Panel"
                objController.DoorCount = "2"
            End If

            Manage.ControllerManagement.AddController(objController, ObjError)

            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Controller Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                ' The id is read back from objController after AddController and passed to Main,
                ' then written onto the command from the dialog so the command belongs to the new
                ' record.
                Main.LastAddedId = objController.ControllerId
                ' Reset so an error from the command insert is not mixed up with the finished add.
                ObjError = New Data.Common.ErrorObj()
                objfrmControllerCommands.objControllerCommand.ControllerId = objController.ControllerId
                Manage.ControllerCommandManagement.AddControllerCommand(objfrmControllerCommands.objControllerCommand, ObjError)
                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' The form closes only after a successful add; on an error it stays open so the
                ' user can correct the input.
                Me.Close()
            End If
        Else

            ' An existing controller is updated in place, and the form stays open after the
            ' update.
            Manage.ControllerManagement.UpdateController(objController, ObjError)

            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Controller Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objController.ControllerId
                ' ObjError is still empty here because the update succeeded. The new anti-passback
                ' and interlock settings are queued as one command for this controller.
                Dim ObjAntiPassbackCommand As New Data.Master.ControllerCommand
                ObjAntiPassbackCommand.ControllerCommandContentList = AntiPassBackCommand & InterLockCommand
                ObjAntiPassbackCommand.ControllerId = objController.ControllerId
                Manage.ControllerCommandManagement.AddControllerCommand(ObjAntiPassbackCommand, ObjError)
                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' With TCP/IP chosen, the serial port and baud rate inputs are disabled; the radio-button pair
    ''' raises this and the RS485 handler on each switch.
    ''' </summary>
    Private Sub Rbtn_TCPIP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn_TCPIP.CheckedChanged

        If Rbtn_TCPIP.Checked = True Then
            txt_SerialPortNo.Enabled = False
            drp_BaudRate.Enabled = False
        Else
            txt_SerialPortNo.Enabled = True
            drp_BaudRate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This mirrors the TCP/IP handler: with RS485 chosen, the IP address and port inputs are
    ''' disabled.
    ''' </summary>
    Private Sub Rbtn_RS485_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn_RS485.CheckedChanged

        If Rbtn_RS485.Checked = True Then
            txt_IPAddress.Enabled = False
            txt_IPPortNo.Enabled = False
        Else
            txt_IPAddress.Enabled = True
            txt_IPPortNo.Enabled = True
        End If

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On a 2-door panel, anti-passback between the two doors cannot be combined with anti-passback
    ''' between the readers of one door. The two reader boxes may both be checked, which gives code
    ''' 3 in GetAntiPassback.
    ''' </summary>
    Private Sub chk_AntiPassbackBetweenDoor1andDoor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AntiPassbackBetweenDoor1andDoor2.Click

        If chk_AntiPassbackBetweenDoor1andDoor2.Checked = True Then
            chk_Antipassbackbetweenreadersofdoor1.Checked = False
            chk_Antipassbackbetweenreadersofdoor2.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Checking a reader-level box clears only the between-doors box, so both reader boxes can be
    ''' checked together.
    ''' </summary>
    Private Sub chk_Antipassbackbetweenreadersofdoor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Antipassbackbetweenreadersofdoor1.Click

        If chk_Antipassbackbetweenreadersofdoor1.Checked = True Then
            chk_AntiPassbackBetweenDoor1andDoor2.Checked = False
        End If

    End Sub

    Private Sub chk_Antipassbackbetweenreadersofdoor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Antipassbackbetweenreadersofdoor2.Click

        If chk_Antipassbackbetweenreadersofdoor2.Checked = True Then
            chk_AntiPassbackBetweenDoor1andDoor2.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' On a 4-door panel, the door 3-4 and door 1-2 boxes are left able to combine (code 3), while
    ''' each group option that spans more doors is cleared.
    ''' </summary>
    Private Sub chk_Door3and4AntiPassback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door3and4AntiPassback.Click

        If chk_Door3and4AntiPassback.Checked = True Then
            chk_Door12andDoor34AntiPassback.Checked = False
            chk_Door1and234AntiPassback.Checked = False
            chk_Door1and23AntiPassback.Checked = False
        End If

    End Sub

    Private Sub chk_Door1and2AntiPassback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door1and2AntiPassback.Click

        If chk_Door1and2AntiPassback.Checked = True Then

            chk_Door12andDoor34AntiPassback.Checked = False
            chk_Door1and234AntiPassback.Checked = False
            chk_Door1and23AntiPassback.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The door 1 against doors 2-3 option excludes every other 4-door anti-passback box.
    ''' </summary>
    Private Sub chk_Door1and23AntiPassback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door1and23AntiPassback.Click

        If chk_Door1and23AntiPassback.Checked = True Then
            chk_Door3and4AntiPassback.Checked = False
            chk_Door12andDoor34AntiPassback.Checked = False
            chk_Door1and234AntiPassback.Checked = False
            chk_Door1and2AntiPassback.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The door 1 against doors 2-4 option excludes every other 4-door anti-passback box.
    ''' </summary>
    Private Sub chk_Door1and234AntiPassback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door1and234AntiPassback.Click

        If chk_Door1and234AntiPassback.Checked = True Then
            chk_Door1and23AntiPassback.Checked = False
            chk_Door3and4AntiPassback.Checked = False
            chk_Door12andDoor34AntiPassback.Checked = False
            chk_Door1and2AntiPassback.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The doors 1-2 against doors 3-4 option excludes every other 4-door anti-passback box.
    ''' </summary>
    Private Sub chk_Door12andDoor34AntiPassback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door12andDoor34AntiPassback.Click

        If chk_Door12andDoor34AntiPassback.Checked = True Then

            chk_Door1and234AntiPassback.Checked = False
            chk_Door1and23AntiPassback.Checked = False
            chk_Door3and4AntiPassback.Checked = False
            chk_Door1and2AntiPassback.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The door 1-2 and door 3-4 interlocks may be checked together (code 4 in GetInterLock); each
    ''' of them clears the three-door and four-door interlocks.
    ''' </summary>
    Private Sub chk_Door12InterLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door12InterLock.Click
        If chk_Door12InterLock.Checked = True Then
            chk_Door123InterLock.Checked = False
            chk_Door1234InterLock.Checked = False
        End If
    End Sub

    Private Sub chk_Door34InterLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door34InterLock.Click
        If chk_Door34InterLock.Checked = True Then
            chk_Door123InterLock.Checked = False
            chk_Door1234InterLock.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The three-door and four-door interlocks each exclude all other interlock boxes.
    ''' </summary>
    Private Sub chk_Door123InterLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door123InterLock.Click
        If chk_Door123InterLock.Checked = True Then
            chk_Door12InterLock.Checked = False
            chk_Door34InterLock.Checked = False
            chk_Door1234InterLock.Checked = False
        End If
    End Sub

    Private Sub chk_Door1234InterLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Door1234InterLock.Click
        If chk_Door1234InterLock.Checked = True Then
            chk_Door12InterLock.Checked = False
            chk_Door34InterLock.Checked = False
            chk_Door123InterLock.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Linkage settings hang off a stored controller id, so a controller that has not been saved
    ''' cannot have any.
    ''' </summary>
    Private Sub btn_AddLinkageSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AddLinkageSetting.Click

        If objController.ControllerId = 0 Then
            MessageBox.Show("Please first add the Controller.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objfrmLinkageSettingsDetails As New frmLinkageSettingsDetails()
        objfrmLinkageSettingsDetails.ObjLinkageSetting.ControllerId = objController.ControllerId
        objfrmLinkageSettingsDetails.ShowDialog()
        ' The grid is reloaded after the dialog closes, whatever the dialog did, so it shows any
        ' added row.
        PopulateDatagridForLinkageSetting()

    End Sub

    Private Sub btn_EditLinkageSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EditLinkageSetting.Click

        If objController.ControllerId = 0 Then
            MessageBox.Show("Please first add the Controller.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objfrmLinkageSettingsDetails As New frmLinkageSettingsDetails()
        Dim Setting As New Data.Master.LinkageSetting
        Setting.ControllerId = objController.ControllerId
        ' Uses the Id column of the row that holds the first selected cell. Only the ids are
        ' passed, and the dialog is left to load the rest.
        Setting.LinkageSettingId = CInt(dg_LinkageSetting.Rows(dg_LinkageSetting.SelectedCells.Item(0).RowIndex).Cells("Id").Value)
        objfrmLinkageSettingsDetails.ObjLinkageSetting = Setting
        objfrmLinkageSettingsDetails.ShowDialog()
        PopulateDatagridForLinkageSetting()

    End Sub

    Private Sub btn_DeleteLinkageSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DeleteLinkageSetting.Click

        Dim LinkageSettingId As Integer

        If dg_LinkageSetting.RowCount > 0 Then

            ObjError = New Data.Common.ErrorObj()

            ' The delete happens only when the user confirms; answering No leaves everything
            ' unchanged.
            If MessageBox.Show("Are you sure you want to delete?", "Delete Linkage Setting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                LinkageSettingId = CInt(dg_LinkageSetting.Rows(dg_LinkageSetting.SelectedCells.Item(0).RowIndex).Cells("Id").Value)
                Manage.LinkageSettingManagement.DeleteLinkageSetting(LinkageSettingId, ObjError)

                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Linkage Setting Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    PopulateDatagridForLinkageSetting()
                End If

                ' The device command is queued only when the database delete succeeded. For
                ' LinkageSettingId 7 the text is "data delete inoutfun Index=7", sent against this
                ' controller's id.
                If ObjError.Message = "" Then
                    ObjControllerCommand.ControllerCommandContent = "data delete inoutfun Index=" & LinkageSettingId
                    Manage.ControllerCommandManagement.AddLinkageSettingCommand(ObjControllerCommand, objController.ControllerId, ObjError)
                    If ObjError.Message <> "" Then
                        MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' The buttons follow whole-row selection here. On load and after a reload, they follow the row
    ''' count instead.
    ''' </summary>
    Private Sub dg_LinkageSetting_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg_LinkageSetting.SelectionChanged

        If dg_LinkageSetting.SelectedRows.Count > 0 Then
            btn_EditLinkageSetting.Enabled = True
            btn_DeleteLinkageSetting.Enabled = True

        Else
            btn_EditLinkageSetting.Enabled = False
            btn_DeleteLinkageSetting.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Sets which anti-passback and interlock boxes apply to the door count. With 1 door, none
    ''' apply. With 2 doors, the reader-level boxes and the door 1-2 interlock apply. With 4 doors,
    ''' the door-group boxes and all interlocks apply. Disabling a box does not clear its Checked
    ''' state.
    ''' </summary>
    Private Sub drp_Doors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Doors.SelectedIndexChanged

        If drp_Doors.Text = "1" Then

            chk_Door1and2AntiPassback.Enabled = False
            chk_Door3and4AntiPassback.Enabled = False
            chk_Door12andDoor34AntiPassback.Enabled = False
            chk_Door1and234AntiPassback.Enabled = False
            chk_Door1and23AntiPassback.Enabled = False
            chk_Antipassbackbetweenreadersofdoor1.Enabled = False
            chk_Antipassbackbetweenreadersofdoor2.Enabled = False
            chk_AntiPassbackBetweenDoor1andDoor2.Enabled = False
            chk_Door1234InterLock.Enabled = False
            chk_Door123InterLock.Enabled = False
            chk_Door12InterLock.Enabled = False
            chk_Door34InterLock.Enabled = False

        ElseIf drp_Doors.Text = "2" Then

            chk_Door1and2AntiPassback.Enabled = False
            chk_Door3and4AntiPassback.Enabled = False
            chk_Door12andDoor34AntiPassback.Enabled = False
            chk_Door1and234AntiPassback.Enabled = False
            chk_Door1and23AntiPassback.Enabled = False
            chk_Antipassbackbetweenreadersofdoor1.Enabled = True
            chk_Antipassbackbetweenreadersofdoor2.Enabled = True
            chk_AntiPassbackBetweenDoor1andDoor2.Enabled = True
            chk_Door12InterLock.Enabled = True
            chk_Door34InterLock.Enabled = False
            chk_Door123InterLock.Enabled = False
            chk_Door1234InterLock.Enabled = False

        ElseIf drp_Doors.Text = "4" Then
            chk_Door1and2AntiPassback.Enabled = True
            chk_Door3and4AntiPassback.Enabled = True
            chk_Door12andDoor34AntiPassback.Enabled = True
            chk_Door1and234AntiPassback.Enabled = True
            chk_Door1and23AntiPassback.Enabled = True
            chk_Antipassbackbetweenreadersofdoor1.Enabled = False
            chk_Antipassbackbetweenreadersofdoor2.Enabled = False
            chk_AntiPassbackBetweenDoor1andDoor2.Enabled = False
            chk_Door12InterLock.Enabled = True
            chk_Door34InterLock.Enabled = True
            chk_Door123InterLock.Enabled = True
            chk_Door1234InterLock.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps the door count in step with the panel type. Any text other than the 1-door and 2-door
    ''' names is treated as a 4-door panel, and only that type allows switching to two-door two-way.
    ''' </summary>
    Private Sub drp_ControllerType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ControllerType.SelectedIndexChanged

        If drp_ControllerType.Text = "1 Door Panel" Then
            drp_Doors.Text = "1"
            chk_SwitchTwoDoor.Enabled = False

        ElseIf drp_ControllerType.Text = "2 Door Panel" Then
            drp_Doors.Text = "2"
            chk_SwitchTwoDoor.Enabled = False

        Else
            drp_Doors.Text = "4"
            chk_SwitchTwoDoor.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' These exact strings are compared literally in the type handler, in GetAntiPassback, in
    ''' LoadDetails and in btn_save_Click, so renaming one means changing all of them.
    ''' </summary>
    Private Sub LoadControllerType()
        Dim i As Integer
        Dim ControllerTypes() As String = {"1 Door Panel", "2 Door Panel", "4 Door Panel"}
        Dim message As String = ""

        For i = 0 To ControllerTypes.Length - 1
            drp_ControllerType.Items.Add(ControllerTypes.GetValue(i))
            drp_ControllerType.DisplayMember = CStr(ControllerTypes.GetValue(i))
            drp_ControllerType.ValueMember = CStr(ControllerTypes.GetValue(i))
        Next

    End Sub

    ''' <summary>
    ''' The door counts "1", "2" and "4" are the only values drp_Doors_SelectedIndexChanged acts on.
    ''' </summary>
    Private Sub LoadDoors()
        Dim i As Integer
        Dim Doors() As String = {"1", "2", "4"}
        Dim message As String = ""

        For i = 0 To Doors.Length - 1
            drp_Doors.Items.Add(Doors.GetValue(i))
            drp_Doors.DisplayMember = CStr(Doors.GetValue(i))
            drp_Doors.ValueMember = CStr(Doors.GetValue(i))
        Next

    End Sub

    ''' <summary>
    ''' The baud rates are added in ascending order; the default set on load, "9600", is the first
    ''' of them.
    ''' </summary>
    Private Sub LoadBaudRate()

        Dim i As Integer
        Dim Doors() As String = {"9600", "19200", "38400", "57600", "115200"}
        Dim message As String = ""

        For i = 0 To Doors.Length - 1
            drp_BaudRate.Items.Add(Doors.GetValue(i))
            drp_BaudRate.DisplayMember = CStr(Doors.GetValue(i))
            drp_BaudRate.ValueMember = CStr(Doors.GetValue(i))
        Next

    End Sub

    ''' <summary>
    ''' The locations are bound by their Id and Name properties. When the list is empty, nothing is
    ''' bound and the dropdown stays blank.
    ''' </summary>
    Private Sub LoadBuildingLocation()

        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim BuildingLocationList As New ArrayList
        eTimeTrackLiteLibrary.Manage.ControllerManagement.GetBuildingLocationList(BuildingLocationList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If BuildingLocationList.Count > 0 Then

                drp_BuildingLocation.ValueMember = "Id"
                drp_BuildingLocation.DisplayMember = "Name"
                drp_BuildingLocation.DataSource = BuildingLocationList
            End If
        End If

    End Sub

    ''' <summary>
    ''' A local ErrorObj hides the form's field here, so errors from this read do not carry over
    ''' into later calls that check the field.
    ''' </summary>
    Private Sub LoadDetails()

        Dim DefaultFlag As Boolean = True
        Dim ObjError As New Data.Common.ErrorObj
        ' Fills objController from storage using the ControllerId the caller set.
        Manage.ControllerManagement.GetControllerDetailsById(objController, ObjError)
        If ObjError.Message = "" Then
            txt_ControllerName.Text = objController.ControllerName
            PreviousControllerName = objController.PreviousControllerName
            ' Setting the type text also drives the type and door handlers, which enable the
            ' checkboxes that match the stored door count.
            drp_ControllerType.Text = objController.Type
            drp_Doors.Text = objController.DoorCount
            drp_BuildingLocation.SelectedValue = objController.BuildingLocationId

            ' Type, door count and the two-door switch are fixed once a controller exists;
            ' btn_save_Click still writes them back from these locked controls.
            drp_ControllerType.Enabled = False
            drp_Doors.Enabled = False
            chk_SwitchTwoDoor.Enabled = False

            If objController.IsTCTIP = True Then
                Rbtn_TCPIP.Checked = True
                txt_IPAddress.Text = objController.IPAddress
                txt_IPPortNo.Text = objController.IPPortNo
            Else
                Rbtn_RS485.Checked = True
                txt_SerialPortNo.Text = objController.SerialPortNo
                drp_BaudRate.Text = objController.BaudRate
            End If

            Chk_AutoSynchronizeDeviceTime.Checked = objController.AutoSynchronizeDeviceTime
            chk_SwitchTwoDoor.Checked = objController.SwitchTwoDoorTwoWay

            ' This reverses GetAntiPassback for each panel type. For example, a stored 4-door code
            ' of 3 checks both the door 1-2 and door 3-4 boxes. Code 0 and unknown codes leave
            ' every box unchecked. Setting Checked here does not raise the Click handlers, so no
            ' boxes are cleared.
            If objController.Type = "2 Door Panel" Then
                If objController.AntiPassBack = 3 Then
                    chk_Antipassbackbetweenreadersofdoor1.Checked = DefaultFlag
                    chk_Antipassbackbetweenreadersofdoor2.Checked = DefaultFlag
                ElseIf objController.AntiPassBack = 1 Then
                    chk_Antipassbackbetweenreadersofdoor1.Checked = True
                ElseIf objController.AntiPassBack = 2 Then
                    chk_Antipassbackbetweenreadersofdoor2.Checked = True
                ElseIf objController.AntiPassBack = 4 Then
                    chk_AntiPassbackBetweenDoor1andDoor2.Checked = True
                End If
            ElseIf objController.Type = "4 Door Panel" Then

                If objController.AntiPassBack = 3 Then
                    chk_Door1and2AntiPassback.Checked = True
                    chk_Door3and4AntiPassback.Checked = True
                ElseIf objController.AntiPassBack = 1 Then
                    chk_Door1and2AntiPassback.Checked = True
                ElseIf objController.AntiPassBack = 2 Then
                    chk_Door3and4AntiPassback.Checked = True
                ElseIf objController.AntiPassBack = 4 Then
                    chk_Door12andDoor34AntiPassback.Checked = True
                ElseIf objController.AntiPassBack = 5 Then
                    chk_Door1and23AntiPassback.Checked = True
                ElseIf objController.AntiPassBack = 6 Then
                    chk_Door1and234AntiPassback.Checked = True
                End If

            End If

            ' The interlock boxes from the stored code, the reverse of GetInterLock.
            chk_Door12InterLock.Checked = (objController.InterLock = 1 Or objController.InterLock = 4)
            ' Code 4 checks both the door 1-2 and door 3-4 boxes, matching the combined case in
            ' GetInterLock.
            chk_Door34InterLock.Checked = (objController.InterLock = 2 Or objController.InterLock = 4)
            chk_Door123InterLock.Checked = (objController.InterLock = 3)
            chk_Door1234InterLock.Checked = (objController.InterLock = 5)

        Else
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Each call asks for a new view for the current controller id and rebinds the grid, so
    ''' repeated calls always show current data.
    ''' </summary>
    Private Sub PopulateDatagridForLinkageSetting()

        Dim objdatasetForLinkageSetting As New DataView
        ObjError = New Data.Common.ErrorObj()
        Manage.LinkageSettingManagement.GetLinkageSettings(objdatasetForLinkageSetting, objController.ControllerId, ObjError)

        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            dg_LinkageSetting.DataSource = objdatasetForLinkageSetting
            ' With five settings the label reads "Total Records :  5".
            lbl_LinkageSettingTotalRecords.Text = "Total Records :  " & objdatasetForLinkageSetting.Count
            If objdatasetForLinkageSetting.Count = 0 Then
                btn_EditLinkageSetting.Enabled = False
                btn_DeleteLinkageSetting.Enabled = False
            Else
                btn_EditLinkageSetting.Enabled = True
                btn_DeleteLinkageSetting.Enabled = True
            End If

        End If

    End Sub
    ''' <summary>
    ''' The checks run in order, so the combined door 1-2 and door 3-4 case must come before the
    ''' single-box cases. The mapping is: both gives 4, door 1-2 gives 1, door 3-4 gives 2,
    ''' three-door gives 3, four-door gives 5, none gives 0. If boxes that exclude each other were
    ''' both checked, the earlier branch would win.
    ''' </summary>
    Private Sub GetInterLock(ByVal objController As Data.Master.Controller)
        ' Inter-Lock Setting

        If chk_Door12InterLock.Checked = True And chk_Door34InterLock.Checked = True Then
            objController.InterLock = 4
        ElseIf chk_Door12InterLock.Checked = True Then
            objController.InterLock = 1
        ElseIf chk_Door34InterLock.Checked = True Then
            objController.InterLock = 2

        ElseIf chk_Door123InterLock.Checked = True Then
            objController.InterLock = 3
        ElseIf chk_Door1234InterLock.Checked = True Then
            objController.InterLock = 5
        Else
            objController.InterLock = 0
        End If


    End Sub
    ''' <summary>
    ''' The code chosen depends on the panel type text. Only the 4-door branch also fills
    ''' AntiPassBackSettingsInfo, with the caption text of the checked boxes, comma-joined for code
    ''' 3. For a 2-door panel, the combined reader case (3) is tested before the single-reader cases
    ''' (1 and 2).
    ''' </summary>
    Private Sub GetAntiPassback(ByVal objController As Data.Master.Controller)

        ' Antipassback Setting
        If drp_ControllerType.Text = "2 Door Panel" Then
            If chk_Antipassbackbetweenreadersofdoor1.Checked = True And chk_Antipassbackbetweenreadersofdoor2.Checked = True Then
                objController.AntiPassBack = 3
            ElseIf chk_Antipassbackbetweenreadersofdoor1.Checked = True Then
                objController.AntiPassBack = 1
            ElseIf chk_Antipassbackbetweenreadersofdoor2.Checked = True Then
                objController.AntiPassBack = 2
            ElseIf chk_AntiPassbackBetweenDoor1andDoor2.Checked = True Then
                objController.AntiPassBack = 4
            Else
                objController.AntiPassBack = 0
            End If
        ElseIf drp_ControllerType.Text = "4 Door Panel" Then

            If chk_Door1and2AntiPassback.Checked = True And chk_Door3and4AntiPassback.Checked = True Then
                objController.AntiPassBack = 3
                objController.AntiPassBackSettingsInfo = chk_Door1and2AntiPassback.Text & "," & chk_Door3and4AntiPassback.Text
            ElseIf chk_Door1and2AntiPassback.Checked = True Then
                objController.AntiPassBack = 1
                objController.AntiPassBackSettingsInfo = chk_Door1and2AntiPassback.Text
            ElseIf chk_Door3and4AntiPassback.Checked = True Then
                objController.AntiPassBack = 2
                objController.AntiPassBackSettingsInfo = chk_Door3and4AntiPassback.Text
            ElseIf chk_Door12andDoor34AntiPassback.Checked = True Then
                objController.AntiPassBack = 4
                objController.AntiPassBackSettingsInfo = chk_Door12andDoor34AntiPassback.Text
            ElseIf chk_Door1and23AntiPassback.Checked = True Then
                objController.AntiPassBack = 5
                objController.AntiPassBackSettingsInfo = chk_Door1and23AntiPassback.Text
            ElseIf chk_Door1and234AntiPassback.Checked = True Then
                objController.AntiPassBack = 6
                objController.AntiPassBackSettingsInfo = chk_Door1and234AntiPassback.Text
            Else
                objController.AntiPassBack = 0
                objController.AntiPassBackSettingsInfo = ""
            End If
        Else
            ' A 1 Door Panel, or any other type text, always stores anti-passback code 0.
            objController.AntiPassBack = 0
        End If
    End Sub

End Class
