' Edits one door's settings and queues matching commands for its controllers. On load it fills the
' verify mode, sensor type and time zone lists, sets default selections, copies the opener's
' controller and door keys into objDoor, loads the saved details over those defaults, and fills
' the multi-card combination and first-card grids. Save writes the controls into objDoor and
' updates the database through DoorManagement. Only after that succeeds does LoadDoorCommand build
' "option set" text from the controls, and the text is then queued for one door, two doors or
' every controller, depending on the panel checkboxes. Multi-card and first-card records are added
' or edited in child dialogs; deleting either here also queues a device command for the door.
' Library calls report through the shared objError, and any message in it is shown in an error
' box.
Imports System.Windows.Forms
Imports System.Data
''' <summary>
''' The opener must set the public fields ControllerDoorId, ControllerName, ControllerId and
''' DoorName before the form loads, because Load copies them into objDoor to fetch the record.
''' </summary>
Public Class frmDoorDetails
    ''' <summary>
    ''' Shared error holder for library calls. Most operations replace it with a fresh instance
    ''' first, so a message left over from an earlier call is not read as a new failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Door record being edited. Load fills its key fields from the public fields, LoadDetail fills
    ''' the rest from the database, and save overwrites the editable fields from the controls before
    ''' UpdateDoor.
    ''' </summary>
    Public objDoor As New eTimeTrackLiteLibrary.Data.Master.Door
    Public ControllerDoorId As Integer
    Public ControllerName As String
    Public ControllerId As Integer
    Public DoorName As String
    ''' <summary>
    ''' Set to True only after UpdateDoor succeeds, so the opener can tell whether the door changed.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Command text built when a multi-card combination is deleted. It is kept in a field but used
    ''' only inside that handler.
    ''' </summary>
    Dim InsertMulticardCombinationCommand As String
    ''' <summary>
    ''' One command object is reused for every command this form queues. Each handler overwrites
    ''' ControllerCommandContent before passing the object to the library.
    ''' </summary>
    Dim ObjControllerCommand As New eTimeTrackLiteLibrary.Data.Master.ControllerCommand
    ''' <summary>
    ''' LoadDoorCommand writes this text. btn_save_Click reads it as Me.DoorCommand because that
    ''' handler declares a local with the same name.
    ''' </summary>
    Dim DoorCommand As String
    ''' <summary>
    ''' Holds 1 when Close and reverse lock is checked, else 0. LoadDoorCommand sets it and inserts
    ''' it as each DoorNCloseAndLock value.
    ''' </summary>
    Dim DoorCloseAndLock As Integer
    ''' <summary>
    ''' The order matters. The lists must be filled before their Text defaults are set. The defaults
    ''' must come before LoadDetail so that stored values replace them. objDoor's keys must be set
    ''' before LoadDetail because GetDoorDetailsById receives objDoor.
    ''' </summary>
    Private Sub frmDoorDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadVerifyMode()
        LoadSensorType()
        LoadDoorValidTimeZone()
        LoadNormalOpenTimeZone()
        ' Defaults for a new or partly filled door. LoadDetail overwrites them with the saved
        ' values when it succeeds.
        drp_VerifyMode.Text = "Card"
        drp_DoorSensorType.Text = "None"
        drp_DoorValidTimeZone.Text = "None"
        drp_NormalOpenTimeZone.Text = "None"
        objDoor.ControllerDoorId = ControllerDoorId
        objDoor.ControllerName = ControllerName
        objDoor.DoorName = DoorName
        objDoor.ControllerId = ControllerId
        LoadDetail()
        ' Columns come only from the designer. The cell names that the edit and delete handlers
        ' read, MultiCardCombinationId and Id, must therefore exist as designer column names.
        dg_MultiCardCombination.AutoGenerateColumns = False
        PopulateDatagridForMultiCardGroup()
        Dg_FirstCardNormalOpen.AutoGenerateColumns = False
        PopulateDatagridForFirstCard()
    End Sub

    ''' <summary>
    ''' Saves in two stages. UpdateDoor writes objDoor to the database, and only if it succeeds is
    ''' the device command built and queued. A failed update queues nothing.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Fresh error object, so a message left by an earlier grid load or delete does not look
        ' like an update failure.
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objDoor.DoorName = txt_DoorName.Text
        objDoor.SensorType = drp_DoorSensorType.Text
        objDoor.VerifyMode = drp_VerifyMode.Text
        ' CheckState, not Checked, is stored here. LoadDetail later reads these fields back into
        ' the Checked properties.
        objDoor.AllPanel = chk_AllPanel.CheckState
        objDoor.CurrentPanel = chk_CurrentPanel.CheckState
        objDoor.IsAttendance = chk_DoorType.Checked
        ' A blank password is stored as "0". LoadDoorCommand reads the text boxes directly, so the
        ' device command carries the box's own text.
        If txt_DuressPassword.Text = "" Then
            objDoor.DuressPassword = "0"
        Else
            objDoor.DuressPassword = txt_DuressPassword.Text
        End If
        If txt_EmergencyPassword.Text = "" Then
            objDoor.EmergencyPassword = "0"
        Else
            objDoor.EmergencyPassword = txt_EmergencyPassword.Text
        End If
        objDoor.LockDriveDuration = txt_LockDriveDuration.Text
        ' SelectedValue is the Id member of the chosen time zone. If a list came back empty and
        ' was never bound, SelectedValue is Nothing, and CInt turns it into 0.
        objDoor.NormalOpenTimeZoneId = CInt(drp_NormalOpenTimeZone.SelectedValue)
        objDoor.ValidTimeZoneId = drp_DoorValidTimeZone.SelectedValue
        objDoor.NormalOpenTimeZoneId = drp_NormalOpenTimeZone.SelectedValue
        objDoor.ValidTimeZoneId = drp_DoorValidTimeZone.SelectedValue
        objDoor.PunchInterval = txt_PunchInterval.Text
        objDoor.CloseAndReverseLock = chk_Closeandreverselock.Checked
        objDoor.DoorStatusDelay = txt_DoorStatusDelay.Text
        ' UpdateDoor reports failure only through objError.Message, which is checked next.
        eTimeTrackLiteLibrary.Manage.DoorManagement.UpdateDoor(objDoor, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Door Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            ' This local ArrayList shadows the DoorCommand field. LoadDoorCommand fills it with
            ' controllers only in the All Panel case; otherwise it reaches AddDoorDetailsCommand
            ' empty.
            Dim DoorCommand As New ArrayList
            ' DoorNumber picks the single door to target when neither panel box is checked.
            LoadDoorCommand(objDoor.DoorNumber, DoorCommand)
            ObjControllerCommand.ControllerCommandContent = Me.DoorCommand
            ' chk_AllPanel.Checked and the controller list tell the library whether the command
            ' spans several controllers, and objDoor.ControllerId names this door's controller.
            ' GetControllerList inside LoadDoorCommand writes to the same objError without a
            ' separate check, so its failure surfaces in the check below.
            eTimeTrackLiteLibrary.Manage.ControllerCommandManagement.AddDoorDetailsCommand(chk_AllPanel.Checked, ObjControllerCommand, objDoor.ControllerId, DoorCommand, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs whenever the selection changes, including when Load and LoadDetail set the Text. With
    ''' None, the status delay and reverse-lock inputs are disabled, though their values are still
    ''' saved and sent.
    ''' </summary>
    Private Sub drp_DoorSensorType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DoorSensorType.SelectedIndexChanged
        If drp_DoorSensorType.Text = "None" Then
            txt_DoorStatusDelay.Enabled = False
            chk_Closeandreverselock.Enabled = False
        Else
            txt_DoorStatusDelay.Enabled = True
            chk_Closeandreverselock.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Passes this door's keys to the child dialog and reloads the grid after it closes, whatever
    ''' the dialog did.
    ''' </summary>
    Private Sub btn_AddMultiCardCombination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AddMultiCardCombination.Click
        Dim objFrm As New frmMultiCardCombinationDetails
        objFrm.ObjMultiCardCombination.ControllerId = objDoor.ControllerId
        objFrm.ObjMultiCardCombination.DoorName = objDoor.DoorName
        objFrm.ObjMultiCardCombination.DoorId = objDoor.ControllerDoorId
        objFrm.ObjMultiCardCombination.DoorNumber = objDoor.DoorNumber
        objFrm.DoorNumber = objDoor.DoorNumber
        objFrm.ShowDialog()
        PopulateDatagridForMultiCardGroup()
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only when the grid has rows, so SelectedCells(0) always has a
    ''' cell to read. The selected row's MultiCardCombinationId goes to the dialog together with the
    ''' door keys.
    ''' </summary>
    Private Sub btn_EditMultiCardCombination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EditMultiCardCombination.Click
        Dim objFrm As New frmMultiCardCombinationDetails
        Dim objMultiCardCombination As New eTimeTrackLiteLibrary.Data.Master.MultiCardCombination
        objMultiCardCombination.MultiCardCombinationId = dg_MultiCardCombination.Rows(dg_MultiCardCombination.SelectedCells(0).RowIndex).Cells("MultiCardCombinationId").Value
        objMultiCardCombination.ControllerId = objDoor.ControllerId
        objMultiCardCombination.DoorName = objDoor.DoorName
        objMultiCardCombination.DoorId = objDoor.ControllerDoorId
        objMultiCardCombination.DoorNumber = objDoor.DoorNumber
        objFrm.ObjMultiCardCombination = objMultiCardCombination
        objFrm.ShowDialog()
        PopulateDatagridForMultiCardGroup()
    End Sub

    ''' <summary>
    ''' The door keys are captured first so the device command can use them after the database
    ''' delete.
    ''' </summary>
    Private Sub btn_DeleteMultiCardCombination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DeleteMultiCardCombination.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ObjMultiCardCombination As New eTimeTrackLiteLibrary.Data.Master.MultiCardCombination
        ObjMultiCardCombination.ControllerId = objDoor.ControllerId
        ObjMultiCardCombination.DoorId = objDoor.ControllerDoorId
        ObjMultiCardCombination.DoorNumber = objDoor.DoorNumber

        Dim ans, MultiCardCombinationid As Integer
        ' MessageBox.Show returns a DialogResult, which is stored as an Integer and compared with
        ' DialogResult.Yes. Answering No leaves everything unchanged.
        ans = MessageBox.Show("Are you sure you want to delete?", "Delete Multi Card Combination", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = DialogResult.Yes Then
            MultiCardCombinationid = dg_MultiCardCombination.Rows(dg_MultiCardCombination.SelectedCells(0).RowIndex).Cells("MultiCardCombinationId").Value

            eTimeTrackLiteLibrary.Manage.MultiCardCombinationManagement.DeleteMultiCardCombination(MultiCardCombinationid, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                MessageBox.Show("Multi Card Combination Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagridForMultiCardGroup()
            End If
            ' objError is reset so the queued command's result is kept apart from the delete
            ' result. The command is queued only when the database delete succeeded.
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            ' Example with DoorNumber 2: "data delete multimcard DoorId=2;option set
            ' Door2MultiCardOpenDoor=1;option set Door2MultiCardOpenDoor=0;". The statements run
            ' in this order and end with the door's MultiCardOpenDoor option set to 0.
            InsertMulticardCombinationCommand = "data delete multimcard " & "DoorId=" & ObjMultiCardCombination.DoorNumber & ";" & _
             "option set Door" & ObjMultiCardCombination.DoorNumber & "MultiCardOpenDoor=1;" & "option set Door" & _
             ObjMultiCardCombination.DoorNumber & "MultiCardOpenDoor=0;"
            ObjControllerCommand.ControllerCommandContent = InsertMulticardCombinationCommand
            ' Queued for this door's controller only, unlike the save path, which can span every
            ' controller.
            eTimeTrackLiteLibrary.Manage.ControllerCommandManagement.AddMultiCardCombinationCommand(ObjControllerCommand, ObjMultiCardCombination.ControllerId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Binds the valid time zone combo by Id and Name. On an error or an empty list the combo stays
    ''' unbound, so SelectedValue later reads Nothing.
    ''' </summary>
    Private Sub LoadDoorValidTimeZone()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DoorValidTimeZone As New ArrayList
        ' The Valid and Normal Open lists come from two different library calls, so their items
        ' can differ. Each combo is bound to its own list.
        eTimeTrackLiteLibrary.Manage.TimeZoneManagement.GetTimeZoneListWithoutNoneValue(DoorValidTimeZone, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            If DoorValidTimeZone.Count > 0 Then
                drp_DoorValidTimeZone.ValueMember = "Id"
                drp_DoorValidTimeZone.DisplayMember = "Name"
                drp_DoorValidTimeZone.DataSource = DoorValidTimeZone

            End If

        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadDoorValidTimeZone, but fills the Normal Open time zone combo from
    ''' GetTimeZoneList.
    ''' </summary>
    Private Sub LoadNormalOpenTimeZone()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DoorNormalTimeZone As New ArrayList
        eTimeTrackLiteLibrary.Manage.TimeZoneManagement.GetTimeZoneList(DoorNormalTimeZone, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            If DoorNormalTimeZone.Count > 0 Then
                drp_NormalOpenTimeZone.ValueMember = "Id"
                drp_NormalOpenTimeZone.DisplayMember = "Name"
                drp_NormalOpenTimeZone.DataSource = DoorNormalTimeZone

            End If

        End If
    End Sub
    ''' <summary>
    ''' Builds a fixed table of verify modes. The device receives the Id as DoorNVerifyType, while
    ''' btn_save_Click stores the Name as VerifyMode and LoadDetail matches it by Text. Example:
    ''' choosing Card stores "Card" and sends Door1VerifyType=4.
    ''' </summary>
    Private Sub LoadVerifyMode()
        Dim dt As New DataTable
        ' Columns added without a type hold strings, so SelectedValue is a string such as "4".
        dt.Columns.Add("Id")
        dt.Columns.Add("Name")
        dt.Rows.Add(New Object() {"1", "Fingerprint"})
        dt.Rows.Add(New Object() {"4", "Card"})
        dt.Rows.Add(New Object() {"6", "Card or fingerprint"})
        dt.Rows.Add(New Object() {"10", "Card and fingerprint"})
        dt.Rows.Add(New Object() {"11", "Card and password"})

        drp_VerifyMode.DataSource = dt
        drp_VerifyMode.DisplayMember = "Name"
        drp_VerifyMode.ValueMember = "Id"

    End Sub
    ''' <summary>
    ''' Sensor types are plain string items and are saved and matched by their text. The Load
    ''' handler and SelectedIndexChanged compare against "None". Their index (0 None, 1 Normal
    ''' Open, 2 Normal Close) is the sensor type sent to the device.
    ''' </summary>
    Private Sub LoadSensorType()
        Dim datas() As String = New String() {"None", "Normal Open", "Normal Close"}
        Dim tempStr As String = ""
        For j As Integer = 0 To (datas.Length - 1)
            drp_DoorSensorType.Items.Add((datas.GetValue(j)))
            drp_DoorSensorType.DisplayMember = datas.GetValue(j)
            drp_DoorSensorType.ValueMember = datas.GetValue(j)
        Next
    End Sub
    ''' <summary>
    ''' Fills objDoor from the database and copies it into the controls. Time zones are matched by
    ''' Id, and verify mode and sensor type by their display text. If the call fails, the controls
    ''' keep the defaults set in Load and an error box is shown.
    ''' </summary>
    Private Sub LoadDetail()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.DoorManagement.GetDoorDetailsById(objDoor, objError)
        If objError.Message = "" Then
            txt_ControllerName.Text = objDoor.ControllerName
            txt_DoorNumber.Text = objDoor.DoorNumber
            txt_DoorName.Text = objDoor.DoorName
            drp_DoorValidTimeZone.SelectedValue = objDoor.ValidTimeZoneId
            drp_NormalOpenTimeZone.SelectedValue = objDoor.NormalOpenTimeZoneId
            txt_DuressPassword.Text = objDoor.DuressPassword
            txt_EmergencyPassword.Text = objDoor.EmergencyPassword
            txt_LockDriveDuration.Text = objDoor.LockDriveDuration
            txt_PunchInterval.Text = objDoor.PunchInterval
            drp_VerifyMode.Text = objDoor.VerifyMode
            ' Setting this text raises SelectedIndexChanged, which enables or disables the delay
            ' and reverse-lock inputs for the stored type.
            drp_DoorSensorType.Text = objDoor.SensorType
            chk_CurrentPanel.Checked = objDoor.CurrentPanel
            chk_AllPanel.Checked = objDoor.AllPanel
            chk_Closeandreverselock.Checked = objDoor.CloseAndReverseLock
            txt_DoorStatusDelay.Text = objDoor.DoorStatusDelay
            chk_DoorType.Checked = objDoor.IsAttendance
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Loads the multi-card combinations for this door and controller into the grid and updates the
    ''' count label. Example: no rows gives "Total Records :  0" and disables Edit and Delete, so
    ''' their SelectedCells(0) reads never run on an empty grid. On error the previous grid contents
    ''' stay.
    ''' </summary>
    Private Sub PopulateDatagridForMultiCardGroup()
        Dim ds As New DataView
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.MultiCardCombinationManagement.GetMultiCardCombinations(ds, objDoor.ControllerDoorId, objDoor.ControllerId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            dg_MultiCardCombination.DataSource = ds
            lbl_MultiCardGroupTotalRecords.Text = "Total Records :  " & ds.Count
            If ds.Count = 0 Then
                btn_EditMultiCardCombination.Enabled = False
                btn_DeleteMultiCardCombination.Enabled = False
            Else
                btn_EditMultiCardCombination.Enabled = True
                btn_DeleteMultiCardCombination.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the command text from the current controls, not from objDoor, into the DoorCommand
    ''' field. The panel checkboxes choose the targets: All Panel covers every controller, Current
    ''' Panel covers Door1 and Door2, and neither covers only door DoorNo. Every block carries the
    ''' same form values.
    ''' </summary>
    Private Sub LoadDoorCommand(ByVal DoorNo As String, ByRef ControllerList As ArrayList)

        If chk_Closeandreverselock.Checked Then
            DoorCloseAndLock = 1
        Else
            DoorCloseAndLock = 0
        End If
        Dim y As Integer = 0
        ' The condition holds exactly when chk_AllPanel is checked, whatever chk_CurrentPanel
        ' says, because every term tests chk_AllPanel. Current Panel only matters when All Panel
        ' is unchecked.
        If (chk_AllPanel.Checked = True And chk_CurrentPanel.Checked = True) Or (chk_AllPanel.Checked = True Or _
                                                                                 chk_AllPanel.Checked = True) Then
            ' Fills ControllerList, the caller's ArrayList passed ByRef, so btn_save_Click gets
            ' the same list to hand on.
            eTimeTrackLiteLibrary.Manage.ControllerManagement.GetControllerList(ControllerList, objError)

            ' This branch clears the DoorCommand field and then appends one block per controller,
            ' while the other branches overwrite it.
            DoorCommand = ""
            ' Adds one block per controller, sized by its DoorCount. A count of 1 gives Door1, 2
            ' gives Door1 and Door2, and any other count, 0 included, gives Door1 to Door4.
            ' Example: two controllers with DoorCount 1 and 4 produce five option set statements.
            While y < ControllerList.Count()
                Dim x As Integer = 0
                x = CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).DoorCount
                If (x = 1) Then
                    ' Each statement sets one door's sensor type, lock drive time, status delay,
                    ' close-and-lock flag, verify mode Id, both time zone Ids, punch interval and
                    ' both passwords. The controller's ControllerId follows before the closing
                    ' semicolon.
                    DoorCommand = DoorCommand + "option set Door1SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door1Drivertime=" & txt_LockDriveDuration.Text & _
                    ",Door1Detectortime=" & txt_DoorStatusDelay.Text & ",Door1CloseAndLock=" & DoorCloseAndLock & ",Door1VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door1ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door1KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader1WGType=1" & ",Door1Intertime=" & txt_PunchInterval.Text & ",Door1ReaderType=0," & "Door1ForcePassWord=" & txt_DuressPassword.Text & _
                    ",Door1SupperPassWord=" & txt_EmergencyPassword.Text & "','" & CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).ControllerId & ";"
                ElseIf (x = 2) Then
                    DoorCommand = DoorCommand + "option set Door1SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door1Drivertime=" & txt_LockDriveDuration.Text & _
                      ",Door1Detectortime=" & txt_DoorStatusDelay.Text & ",Door1CloseAndLock=" & DoorCloseAndLock & ",Door1VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door1ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door1KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader1WGType=1" & ",Door1Intertime=" & txt_PunchInterval.Text & ",Door1ReaderType=0," & "Door1ForcePassWord=" & txt_DuressPassword.Text & _
                    ",Door1SupperPassWord=" & txt_EmergencyPassword.Text & "','" & CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).ControllerId & _
                    ";option set Door2SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door2Drivertime=" & txt_LockDriveDuration.Text & _
                    ",Door2Detectortime=" & txt_DoorStatusDelay.Text & ",Door2CloseAndLock=" & DoorCloseAndLock & ",Door2VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door2ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door2KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader2WGType=1" & ",Door2Intertime=" & txt_PunchInterval.Text & ",Door2ReaderType=0," & "Door2ForcePassWord=" & txt_DuressPassword.Text & _
                     ",Door2SupperPassWord=" & txt_EmergencyPassword.Text & "','" & CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).ControllerId & ";"
                Else
                    DoorCommand = DoorCommand + "option set Door1SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door1Drivertime=" & txt_LockDriveDuration.Text & _
                    ",Door1Detectortime=" & txt_DoorStatusDelay.Text & ",Door1CloseAndLock=" & DoorCloseAndLock & ",Door1VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door1ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door1KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader1WGType=1" & ",Door1Intertime=" & txt_PunchInterval.Text & ",Door1ReaderType=0," & "Door1ForcePassWord=" & txt_DuressPassword.Text & _
                    ",Door1SupperPassWord=" & txt_EmergencyPassword.Text & "','" & CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).ControllerId & _
                    ";option set Door2SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door2Drivertime=" & txt_LockDriveDuration.Text & _
                    ",Door2Detectortime=" & txt_DoorStatusDelay.Text & ",Door2CloseAndLock=" & DoorCloseAndLock & ",Door2VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door2ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door2KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader2WGType=1" & ",Door2Intertime=" & txt_PunchInterval.Text & ",Door2ReaderType=0," & "Door2ForcePassWord=" & txt_DuressPassword.Text & _
                     ",Door2SupperPassWord=" & txt_EmergencyPassword.Text & "','" & CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).ControllerId & _
                    ";option set Door3SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door3Drivertime=" & txt_LockDriveDuration.Text & _
                    ",Door3Detectortime=" & txt_DoorStatusDelay.Text & ",Door3CloseAndLock=" & DoorCloseAndLock & ",Door3VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door3ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door3KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader3WGType=1" & ",Door3Intertime=" & txt_PunchInterval.Text & ",Door3ReaderType=0," & "Door3ForcePassWord=" & txt_DuressPassword.Text & _
                    ",Door3SupperPassWord=" & txt_EmergencyPassword.Text & "','" & CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).ControllerId & _
                   ";option set Door4SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door4Drivertime=" & txt_LockDriveDuration.Text & _
                    ",Door4Detectortime=" & txt_DoorStatusDelay.Text & ",Door4CloseAndLock=" & DoorCloseAndLock & ",Door4VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door4ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door4KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader4WGType=1" & ",Door4Intertime=" & txt_PunchInterval.Text & ",Door4ReaderType=0," & "Door4ForcePassWord=" & txt_DuressPassword.Text & _
                     ",Door4SupperPassWord=" & txt_EmergencyPassword.Text & "','" & CType(ControllerList(y), eTimeTrackLiteLibrary.Data.Master.Controller).ControllerId & ";"
                End If
                y = y + 1
            End While
        ElseIf (chk_CurrentPanel.Checked = True) Then
            ' Current Panel without All Panel always writes Door1 and Door2 statements, with no
            ' controller id, whatever this door's number is. Example: editing door 3 with Current
            ' Panel checked still produces only Door1 and Door2 settings.
            DoorCommand = "option set Door1SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door1Drivertime=" & txt_LockDriveDuration.Text & _
             ",Door1Detectortime=" & txt_DoorStatusDelay.Text & ",Door1CloseAndLock=" & DoorCloseAndLock & ",Door1VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door1ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door1KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader1WGType=1" & ",Door1Intertime=" & txt_PunchInterval.Text & ",Door1ReaderType=0," & "Door1ForcePassWord=" & txt_DuressPassword.Text & _
                    ",Door1SupperPassWord=" & txt_EmergencyPassword.Text & ";" & _
            "option set Door2SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door2Drivertime=" & txt_LockDriveDuration.Text & _
            ",Door2Detectortime=" & txt_DoorStatusDelay.Text & ",Door2CloseAndLock=" & DoorCloseAndLock & ",Door2VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door2ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door2KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader2WGType=1" & ",Door2Intertime=" & txt_PunchInterval.Text & ",Door2ReaderType=0," & "Door2ForcePassWord=" & txt_DuressPassword.Text & _
                     ",Door2SupperPassWord=" & txt_EmergencyPassword.Text & ";"
        Else
            ' DoorNo is a string compared with numbers, so VB converts it. Values 1, 2 and 3
            ' select their own block, and any other value falls to the Door4 block. Example:
            ' DoorNo "3" gives one statement starting "option set Door3SensorType=".
            If DoorNo = 1 Then
                DoorCommand = "option set Door1SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door1Drivertime=" & txt_LockDriveDuration.Text & _
                    ",Door1Detectortime=" & txt_DoorStatusDelay.Text & ",Door1CloseAndLock=" & DoorCloseAndLock & ",Door1VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door1ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door1KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader1WGType=1" & ",Door1Intertime=" & txt_PunchInterval.Text & ",Door1ReaderType=0," & "Door1ForcePassWord=" & txt_DuressPassword.Text & _
                     ",Door1SupperPassWord=" & txt_EmergencyPassword.Text & ";"
            ElseIf DoorNo = 2 Then
                DoorCommand = "option set Door2SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door2Drivertime=" & txt_LockDriveDuration.Text & _
               ",Door2Detectortime=" & txt_DoorStatusDelay.Text & ",Door2CloseAndLock=" & DoorCloseAndLock & ",Door2VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door2ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door2KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader2WGType=1" & ",Door2Intertime=" & txt_PunchInterval.Text & ",Door2ReaderType=0," & "Door2ForcePassWord=" & txt_DuressPassword.Text & _
               ",Door2SupperPassWord=" & txt_EmergencyPassword.Text & ";"
            ElseIf DoorNo = 3 Then
                DoorCommand = "option set Door3SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door3Drivertime=" & txt_LockDriveDuration.Text & _
             ",Door3Detectortime=" & txt_DoorStatusDelay.Text & ",Door3CloseAndLock=" & DoorCloseAndLock & ",Door3VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door3ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door3KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader3WGType=1" & ",Door3Intertime=" & txt_PunchInterval.Text & ",Door3ReaderType=0," & "Door3ForcePassWord=" & txt_DuressPassword.Text & _
             ",Door3SupperPassWord=" & txt_EmergencyPassword.Text & ";"
            Else
                DoorCommand = "option set Door4SensorType=" & drp_DoorSensorType.SelectedIndex & ",Door4Drivertime=" & txt_LockDriveDuration.Text & _
            ",Door4Detectortime=" & txt_DoorStatusDelay.Text & ",Door4CloseAndLock=" & DoorCloseAndLock & ",Door4VerifyType=" & drp_VerifyMode.SelectedValue & _
                    ",Door4ValidTZ=" & drp_DoorValidTimeZone.SelectedValue & ",Door4KeepOpenTimeZone=" & drp_NormalOpenTimeZone.SelectedValue & _
                    ",Reader4WGType=1" & ",Door4Intertime=" & txt_PunchInterval.Text & ",Door4ReaderType=0," & "Door4ForcePassWord=" & txt_DuressPassword.Text & _
            ",Door4SupperPassWord=" & txt_EmergencyPassword.Text & ";"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the first-card dialog for a new record, passing Id 0 and this door's keys. The grid
    ''' reloads only when the dialog reports IsDirty; the row matching Main.LastAddedId is then
    ''' selected and the grid gets focus.
    ''' </summary>
    Private Sub btn_FirstCardAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FirstCardAdd.Click
        Dim objFrm As New frmFirstCardNormalOpenDetails, objFirstCard As New eTimeTrackLiteLibrary.Data.Master.FirstCard
        objFirstCard.FirstCardId = 0
        objFirstCard.DoorName = objDoor.DoorName
        objFirstCard.DoorId = objDoor.ControllerDoorId
        objFirstCard.ControllerId = objDoor.ControllerId
        objFirstCard.DoorNumber = objDoor.DoorNumber
        objFirstCard.ControllerName = objDoor.ControllerName
        objFrm.objFirstCard = objFirstCard
        objFrm.ShowDialog()
        If objFrm.IsDirty Then
            PopulateDatagridForFirstCard()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_FirstCardNormalOpen, Main.LastAddedId)
            Dg_FirstCardNormalOpen.Select()
        End If
    End Sub


    ''' <summary>
    ''' Works like the add handler but passes the selected row's Id. Afterwards it selects the row
    ''' matching Main.LastAddedId, the same as the add path.
    ''' </summary>
    Private Sub btn_FirstCardEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FirstCardEdit.Click
        Dim objFrm As New frmFirstCardNormalOpenDetails, objFirstCard As New eTimeTrackLiteLibrary.Data.Master.FirstCard
        objFirstCard.FirstCardId = CType(Dg_FirstCardNormalOpen.Rows(Dg_FirstCardNormalOpen.SelectedCells(0).RowIndex).Cells("Id").Value, Integer)
        objFirstCard.DoorName = objDoor.DoorName
        objFirstCard.DoorId = objDoor.ControllerDoorId
        objFirstCard.ControllerId = objDoor.ControllerId
        objFirstCard.ControllerName = objDoor.ControllerName
        objFirstCard.DoorNumber = objDoor.DoorNumber
        objFrm.objFirstCard = objFirstCard
        objFrm.ShowDialog()
        If objFrm.IsDirty Then
            PopulateDatagridForFirstCard()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_FirstCardNormalOpen, Main.LastAddedId)
            Dg_FirstCardNormalOpen.Select()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected first-card record. The device command for this door is queued only
    ''' after the database delete succeeds and the grid reloads.
    ''' </summary>
    Private Sub btn_FirstCardDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FirstCardDelete.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ans, FirstCardId As Integer
        ans = MessageBox.Show("Are you sure you want to delete?", "Delete FirstCard", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = DialogResult.Yes Then
            FirstCardId = CType(Dg_FirstCardNormalOpen.Rows(Dg_FirstCardNormalOpen.SelectedCells(0).RowIndex).Cells("Id").Value, Integer)
            eTimeTrackLiteLibrary.Manage.FirstCardManagement.DeleteFirstCard(FirstCardId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("FirstCard Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagridForFirstCard()
                FirstCardCommnadsForDelete(objDoor.DoorNumber, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' Same pattern as the multi-card grid but keyed only by ControllerDoorId. The Id column it
    ''' shows is the value the edit and delete handlers read.
    ''' </summary>
    Private Sub PopulateDatagridForFirstCard()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ds As New DataView
        eTimeTrackLiteLibrary.Manage.FirstCardManagement.GetFirstCards(objDoor.ControllerDoorId, ds, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_FirstCardNormalOpen.DataSource = ds
            lbl_TotalRecords.Text = "Total Records :  " & ds.Count
            If ds.Count = 0 Then
                btn_FirstCardEdit.Enabled = False
                btn_FirstCardDelete.Enabled = False
            Else
                btn_FirstCardEdit.Enabled = True
                btn_FirstCardDelete.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Queues the first-card delete command for DoorNumber. Example with door 1: "data delete
    ''' firstcard DoorID=1;option set Door1FirstCardOpenDoor=1;option set
    ''' Door1FirstCardOpenDoor=0;".
    ''' </summary>
    Private Sub FirstCardCommnadsForDelete(ByVal DoorNumber As String, ByVal objError As eTimeTrackLiteLibrary.Data.Common.ErrorObj)
        ObjControllerCommand.ControllerCommandContent = "data delete firstcard " & "DoorID=" & DoorNumber & ";" & _
           "option set Door" & DoorNumber & "FirstCardOpenDoor=1;" & "option set Door" & _
           DoorNumber & "FirstCardOpenDoor=0;"
        ' Uses the form's ControllerId field set by the opener, not objDoor.ControllerId. Load
        ' copies that field into objDoor before LoadDetail runs.
        eTimeTrackLiteLibrary.Manage.ControllerCommandManagement.AddFirstCardCommand(ObjControllerCommand, ControllerId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
    End Sub

End Class
