' Provides the dialog for one door's first-card setting: its name, its time zone and the employees
' who are its members. On load it fills the time zone list and shows the door and controller
' names. For an existing card it also loads the stored details, and it always fills the member
' grid. Saving adds or updates the card through FirstCardManagement, then queues a controller
' command text through ControllerCommandManagement. Adding or deleting members does the same, and
' neither is allowed until the card has a nonzero id. The handlers share objFirstCard, the
' objError field (reset before each call) and one reused ObjControllerCommand.
Imports eTimeTrackLiteLibrary

Public Class frmFirstCardNormalOpenDetails

    ''' <summary>
    ''' Shared error holder; each handler replaces it with a new instance before a management call,
    ''' so an earlier message does not leak into a later check.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj
    Public DoorName As String
    ''' <summary>
    ''' The caller is expected to fill this before showing the form: the load reads DoorName,
    ''' ControllerName and FirstCardId, and command building reads DoorNumber and ControllerId.
    ''' </summary>
    Public objFirstCard As New Data.Master.FirstCard
    Public DoorId As Integer
    ''' <summary>
    ''' Set to True only after a successful add or update, so the opener can tell whether to
    ''' refresh.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' One command object reused by every command builder; each builder overwrites
    ''' ControllerCommandContent before queuing.
    ''' </summary>
    Dim ObjControllerCommand As New Data.Master.ControllerCommand

    Private Sub frmFirstCardNormalOpenDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_FirstCardMembers.AutoGenerateColumns = False
        LoadTimeZone()
        txt_CurrentDoor.Text = objFirstCard.DoorName
        txt_ControllerName.Text = objFirstCard.ControllerName
        ' A nonzero FirstCardId marks an existing record, so stored details are loaded. With zero,
        ' the grid query below still runs with id 0.
        If objFirstCard.FirstCardId <> 0 Then
            btn_save.Text = "Save"
            LoadDetails()
        End If
        PopulateDatagrid()
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        objError = New Data.Common.ErrorObj
        objFirstCard.FirstCardName = Trim(txt_FirstCardName.Text)
        ' SelectedValue is the time zone Id because LoadTimeZone binds ValueMember to "Id".
        objFirstCard.TimeZoneId = drp_TimeZone.SelectedValue

        If objFirstCard.FirstCardId = 0 Then
            Manage.FirstCardManagement.AddFirstCard(objFirstCard, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                MessageBox.Show("FirstCard Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                ' Read after AddFirstCard returns, so it carries whatever id that call left in
                ' objFirstCard.
                Main.LastAddedId = objFirstCard.FirstCardId
                ' Any failure here is shown in its own message box, but the form still closes on
                ' the next line because the add already succeeded.
                FirstCardCommnadsForAdd(objFirstCard, objError)
                Me.Close()
            End If
        Else
            Manage.FirstCardManagement.UpdateFirstCard(objFirstCard, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                MessageBox.Show("FirstCard Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objFirstCard.FirstCardId
                ' The edit path rebuilds the door's whole member list, because every member line
                ' carries the card's time zone, which may just have changed.
                FirstCardCommnadsForEdit(objFirstCard, objError)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

#Region "Fill TimeZone drp and Load Details"

    Private Sub LoadTimeZone()
        objError = New Data.Common.ErrorObj
        Dim ArrTimeZone As New ArrayList
        ' If the list comes back empty, no data source is bound, and the time zone selection on
        ' save has nothing to pick from.
        Manage.TimeZoneManagement.GetTimeZoneListWithoutNoneValue(ArrTimeZone, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ArrTimeZone.Count > 0 Then
                drp_TimeZone.ValueMember = "Id"
                drp_TimeZone.DisplayMember = "Name"
                drp_TimeZone.DataSource = ArrTimeZone
            End If
        End If
    End Sub

    Private Sub LoadDetails()
        ' Uses a local error object, so the form's objError field is left as it was.
        Dim objError As New Data.Common.ErrorObj

        ' Overwrites objFirstCard's fields with the stored record looked up by its FirstCardId.
        Manage.FirstCardManagement.GetFirstCardDetailsById(objFirstCard, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else

            txt_FirstCardName.Text = objFirstCard.FirstCardName
            drp_TimeZone.SelectedValue = objFirstCard.TimeZoneId

        End If

    End Sub
#End Region

#Region "FirstCard Commands"

    Private Sub FirstCardCommnadsForAdd(ByVal objFirstCard As Data.Master.FirstCard, ByVal objError As Data.Common.ErrorObj)
        ' A new card has no members yet, so the command only clears the door's first-card entries
        ' and switches the door option on. For door number 2 the text is "data delete firstcard
        ' DoorID=2;option set Door2FirstCardOpenDoor=1;".
        ObjControllerCommand.ControllerCommandContent = "data delete firstcard DoorID=" & objFirstCard.DoorNumber & ";option set Door" & objFirstCard.DoorNumber & "FirstCardOpenDoor=1;"
        Manage.ControllerCommandManagement.AddFirstCardCommand(ObjControllerCommand, objFirstCard.ControllerId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub FirstCardCommnadsForEdit(ByVal objFirstCard As Data.Master.FirstCard, ByVal objError As Data.Common.ErrorObj)

        Dim DeleteCommand As String
        Dim UpdateCommand As String
        Dim ds As New DataView
        Dim Count As Integer

        ' Members are re-read from storage rather than taken from the grid.
        Manage.FirstCardManagement.GetFirstCardMembers(objFirstCard.FirstCardId, ds, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        DeleteCommand = "data delete firstcard DoorID=" & objFirstCard.DoorNumber & ";"
        UpdateCommand = ""
        ' Each member adds one tab-separated line ending in a newline. For door 2, time zone 5 and
        ' pins 101 and 102, the text is "DoorID=2<tab>TimezoneID=5<tab>Pin=101<newline>" followed
        ' by the same line with Pin=102.
        For Count = 0 To ds.Count - 1

            UpdateCommand += "DoorID=" & objFirstCard.DoorNumber & vbTab & "TimezoneID=" & objFirstCard.TimeZoneId & vbTab & "Pin=" & ds.Item(Count).Item("EmployeeCodeInDevice") & vbNewLine
        Next

        ' With no members the loop adds nothing, so the update section is left out entirely and
        ' only the delete and option parts remain.
        If UpdateCommand <> "" Then
            UpdateCommand = "data update firstcard " & UpdateCommand & ";"
        End If

        ' The order matters: the delete clears the door, the update re-adds every member, and the
        ' option enables first-card opening.
        ObjControllerCommand.ControllerCommandContent = DeleteCommand & UpdateCommand & "option set Door" & objFirstCard.DoorNumber & "FirstCardOpenDoor=1;"


        Manage.ControllerCommandManagement.AddFirstCardCommand(ObjControllerCommand, objFirstCard.ControllerId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

#End Region

#Region "FirstCardMembers"

    Private Sub btn_SelectEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectEmployee.Click
        Dim SError As String = ""
        ' Members link to the card by its id, so a card that has not been saved yet (id 0) cannot
        ' take members.
        If objFirstCard.FirstCardId <> 0 Then

            Dim objfrmSelectEmployees As New frmSelectEmployees
            objfrmSelectEmployees.Owner = Me
            objfrmSelectEmployees.ShowDialog()
            ' The selection dialog raises IsDirty only when a choice was confirmed, so closing it
            ' otherwise changes nothing.
            If objfrmSelectEmployees.IsDirty = True Then
                objFirstCard.EmplyeeIdList = objfrmSelectEmployees.Employeelist
                objError = New Data.Common.ErrorObj()
                Manage.FirstCardManagement.AddFirstCardMembers(objFirstCard, SError, objError)

                If SError <> "" Then
                    MessageBox.Show(SError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If objError.Message = "" Then
                        MessageBox.Show("First Card members added successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
                ' SError lists the chosen employees that were members already; the others are stored.
                If objError.Message = "" Then FirstCardCommandForAddFirstCardMembers(objFirstCard, objError)
                ' The grid is refreshed whether or not storing the members succeeded.
                PopulateDatagrid()
            End If
        Else
            MessageBox.Show("Please First Add First Card.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub PopulateDatagrid()

        Dim dv As New DataView
        objError = New Data.Common.ErrorObj
        Manage.FirstCardManagement.GetFirstCardMembers(objFirstCard.FirstCardId, dv, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_FirstCardMembers.DataSource = dv
            lbl_TotalRecords.Text = "Total Records :  " & dv.Count
        End If

        If Dg_FirstCardMembers.RowCount > 0 Then
            Ctxmn_FirstCard.Enabled = True
        Else
            Ctxmn_FirstCard.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Sends only the newly chosen employees, with no delete part, since DeleteCommand stays empty.
    ''' The new lines therefore add to the door's entries rather than replace them.
    ''' </summary>
    Private Sub FirstCardCommandForAddFirstCardMembers(ByVal objFirstCard As eTimeTrackLiteLibrary.Data.Master.FirstCard, ByVal objError As eTimeTrackLiteLibrary.Data.Common.ErrorObj)

        Dim Employeelist As New ArrayList
        Dim UpdateCommand As String, UpdateCommandFirstPart As String, UpdateCommandSecondPart As String, DeleteCommand As String
        Dim i As Integer, j As Integer, k As Integer
        Dim ds As New DataView

        i = 0
        j = 0
        k = 0

        UpdateCommand = ""
        UpdateCommandFirstPart = ""
        UpdateCommandSecondPart = ""

        DeleteCommand = ""

        ' Here EmplyeeIdList holds Employee objects, whose DeviceCode becomes the Pin. An empty
        ' list yields only the option command.
        If objFirstCard.EmplyeeIdList.Count > 0 Then
            i = 0
            Do While i < objFirstCard.EmplyeeIdList.Count
                UpdateCommandFirstPart += "DoorID=" & objFirstCard.DoorNumber & vbTab & "TimezoneID=" & objFirstCard.TimeZoneId & vbTab & "Pin=" & CType(objFirstCard.EmplyeeIdList.Item(i), eTimeTrackLiteLibrary.Data.Master.Employee).DeviceCode & vbNewLine
                i = i + 1
            Loop
            ' With device codes 101 and 102 on door 2 and time zone 5, this gives "data update
            ' firstcard
            ' DoorID=2<tab>TimezoneID=5<tab>Pin=101<newline>DoorID=2<tab>TimezoneID=5<tab>Pin=102<newline>;".
            UpdateCommand = "data update firstcard " & UpdateCommandFirstPart & ";"

        End If

        ObjControllerCommand.ControllerCommandContent = DeleteCommand & UpdateCommand & "option set Door" & objFirstCard.DoorNumber & "FirstCardOpenDoor=1;"
        ObjControllerCommand.ControllerId = objFirstCard.ControllerId

        Manage.ControllerCommandManagement.AddFirstCardCommand(ObjControllerCommand, objFirstCard.ControllerId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub


    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        objError = New Data.Common.ErrorObj()

        If Windows.Forms.MessageBox.Show("Are you sure you want to delete?", "Delete Multi Group Member", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer = 0
            Dim EmpId As Integer
            Dim AList As New ArrayList
            ' Collects the EmployeeId cell of every selected row as an Integer. Unlike the add
            ' path, EmplyeeIdList then holds ids rather than Employee objects.
            Do While i < Dg_FirstCardMembers.SelectedRows.Count
                EmpId = Dg_FirstCardMembers.SelectedRows(i).Cells("EmployeeId").Value
                AList.Add(EmpId)
                i = i + 1
            Loop
            objFirstCard.EmplyeeIdList = AList

            Manage.FirstCardManagement.DeleteFirstCardMembers(objFirstCard, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                MessageBox.Show("Multi Group Member Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is refreshed before the command is built. The command builder then
                ' reads the remaining members from storage on its own.
                PopulateDatagrid()

                ' The error is passed ByRef, so a read or queue failure inside the builder shows
                ' up in the check that follows.
                FirstCardCommandForDeleteMembers(objError, objFirstCard)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deleted members cannot be removed one at a time here. Instead the door is cleared and
    ''' rebuilt from the members still stored, so the device ends up holding exactly the remaining
    ''' list.
    ''' </summary>
    Private Sub FirstCardCommandForDeleteMembers(ByRef ObjError As eTimeTrackLiteLibrary.Data.Common.ErrorObj, ByVal objFirstCard As eTimeTrackLiteLibrary.Data.Master.FirstCard)
        Dim alist As New ArrayList
        Dim ds As New DataView
        Dim UpdateCommand As String = ""
        Manage.FirstCardManagement.GetFirstCardMembers(objFirstCard.FirstCardId, ds, ObjError)
        If ObjError.Message <> "" Then
            ' If the member read fails, no command is queued, and the caller reports the message.
            Exit Sub
        End If
        For Count As Integer = 0 To ds.Count - 1
            UpdateCommand += "DoorID=" & objFirstCard.DoorNumber & vbTab & "TimezoneID=" & objFirstCard.TimeZoneId & vbTab & "Pin=" & ds.Item(Count).Item("EmployeeCodeInDevice") & vbNewLine
        Next
        If UpdateCommand <> "" Then
            UpdateCommand = "data update firstcard " & UpdateCommand & ";"
        End If
        ' If no members remain, the text is just the delete and option parts, for example "data
        ' delete firstcard DoorID=2;option set Door2FirstCardOpenDoor=1;".
        ObjControllerCommand.ControllerCommandContent = "data delete firstcard DoorID=" & objFirstCard.DoorNumber & ";" & UpdateCommand & "option set Door" & objFirstCard.DoorNumber & "FirstCardOpenDoor=1;"
        ObjControllerCommand.ControllerId = objFirstCard.ControllerId
        Manage.ControllerCommandManagement.AddFirstCardCommand(ObjControllerCommand, objFirstCard.ControllerId, ObjError)
    End Sub

#End Region


End Class
