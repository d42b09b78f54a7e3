' Lets the user build a multi-card combination for one door by checking groups in a grid and
' entering how many persons from each group must present a card. On load, the grid is filled from
' the group list. For an existing combination, the groups are re-checked and the per-group counts
' are rebuilt from the five stored group slots. Save flattens the counts into up to five slots,
' one slot per person, and adds or updates the record. It then queues a controller command text
' that rewrites the door's combination and uploads the members of each chosen group. The caller
' sets ObjMultiCardCombination before the form loads; a MultiCardCombinationId of zero means a new
' record.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.ControllerInterface
Public Class frmMultiCardCombinationDetails
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Set to True only after a successful add or update, so the opener can tell whether anything
    ''' changed.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Load, LoadDetails and Save all read and fill this same instance, and its
    ''' MultiCardCombinationId decides between add and update.
    ''' </summary>
    Public ObjMultiCardCombination As New Master.MultiCardCombination

    ''' <summary>
    ''' Bound as the grid's data source by LoadMultiGroups.
    ''' </summary>
    Dim objDataView As New DataView
    Dim ObjControllerCommand As New Master.ControllerCommand
    ''' <summary>
    ''' Rebuilt on each save by MulticardCombinationForAddAndEdit before being stored into
    ''' ObjControllerCommand.
    ''' </summary>
    Dim InsertMulticardCombinationCommand As String
    Public DoorNumber As String


    Private Sub frmMultiCardGroupDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dg_GroupAndPersons.AutoGenerateColumns = False
        txt_CurrentDoor.Text = ObjMultiCardCombination.DoorName
        ' Must run before LoadDetails, which matches the stored group ids against the rows this
        ' creates.
        LoadMultiGroups()

        Dg_GroupAndPersons.Columns("Check").DisplayIndex = 0
        Dg_GroupAndPersons.Columns("Id").DisplayIndex = 1
        Dg_GroupAndPersons.Columns("GroupName").DisplayIndex = 2
        Dg_GroupAndPersons.Columns("NoofPerson").DisplayIndex = 3
        If ObjMultiCardCombination.MultiCardCombinationId <> 0 Then
            btn_Save.Text = "Save"
            LoadDetails()
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        objError = New ErrorObj
        Dim rowcount As Integer = 0
        Dim PersonCount As Integer = 0
        Dim NoofPerson As Integer = 0
        Dim PersonNoOfTimes As Integer = 0
        Dim Group1 As String
        Dim Result As String = ""
        ' Takes every grid row, whether checked or not.
        ObjMultiCardCombination.TotalGroupCount = Dg_GroupAndPersons.RowCount

        ' Each checked row contributes its Id once per person. For example, group 3 with count 2
        ' and group 7 with count 1 give Result "3,3,7,".
        While rowcount < Dg_GroupAndPersons.RowCount
            If Dg_GroupAndPersons.Item("Check", rowcount).EditedFormattedValue = True Then
                Dim GroupPersonCount As Integer = 0
                ' An empty count cell counts as zero, so a checked row with no count adds no slot.
                If Dg_GroupAndPersons.Item("NoofPerson", rowcount).Value = "" Then
                    GroupPersonCount = 0
                Else
                    GroupPersonCount = Dg_GroupAndPersons.Item("NoofPerson", rowcount).Value
                End If

                PersonCount = PersonCount + GroupPersonCount
                NoofPerson = GroupPersonCount
                PersonNoOfTimes = 0
                While PersonNoOfTimes < NoofPerson
                    Result = Result & CStr(Dg_GroupAndPersons.Rows(rowcount).Cells("Id").Value) & ","
                    PersonNoOfTimes = PersonNoOfTimes + 1
                End While
            End If
            rowcount = rowcount + 1
        End While
        ' rowcount is reused here as the index into the flattened slot list.
        rowcount = 0
        ObjMultiCardCombination.Group1 = 0
        ObjMultiCardCombination.Group2 = 0
        ObjMultiCardCombination.Group3 = 0
        ObjMultiCardCombination.Group4 = 0
        ObjMultiCardCombination.Group5 = 0
        If Result <> "" Then
            ' The trailing comma leaves an empty last piece, which Length - 1 excludes. Only the
            ' first five pieces reach Group1 to Group5; any further ones are dropped, and unused
            ' slots keep the zero set above. For "3,3,7," this gives Group1=3, Group2=3, Group3=7,
            ' Group4=0 and Group5=0.
            While rowcount < Result.Split(",").Length - 1
                Group1 = Result.Split(",")(rowcount)
                If rowcount = 0 Then
                    ObjMultiCardCombination.Group1 = CInt(Group1)
                End If
                If rowcount = 1 Then
                    ObjMultiCardCombination.Group2 = CInt(Group1)
                End If
                If rowcount = 2 Then
                    ObjMultiCardCombination.Group3 = CInt(Group1)
                End If
                If rowcount = 3 Then
                    ObjMultiCardCombination.Group4 = CInt(Group1)
                End If
                If rowcount = 4 Then
                    ObjMultiCardCombination.Group5 = CInt(Group1)
                End If
                Group1 = 0
                rowcount = rowcount + 1
            End While
        End If
        ObjMultiCardCombination.MultiCardCombinationName = Trim(txt_MultiCardGroupName.Text)
        ObjMultiCardCombination.PersonCount = PersonCount


        If ObjMultiCardCombination.MultiCardCombinationId = 0 Then
            'Add
            MultiCardCombinationManagement.AddMultiCardCombination(ObjMultiCardCombination, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Multi Card Combination Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                LastAddedId = ObjMultiCardCombination.MultiCardCombinationId
                ' Runs only when the record was saved without error. The form still closes if
                ' queuing the command fails, because that error is shown inside the method and not
                ' returned.
                MulticardCombinationForAddAndEdit(ObjMultiCardCombination, objError)
                Me.Close()
            End If
        Else
            'Update
            MultiCardCombinationManagement.UpdateMultiCardCombination(ObjMultiCardCombination, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Multi Card Combination Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                LastAddedId = ObjMultiCardCombination.MultiCardCombinationId
                MulticardCombinationForAddAndEdit(ObjMultiCardCombination, objError)
                Me.Close()
            End If
        End If

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Dg_GroupAndPersons_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Dg_GroupAndPersons.EditingControlShowing
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If TypeOf e.Control Is TextBox Then
            Dim tb As TextBox = DirectCast(e.Control, TextBox)
            ' The grid reuses its editing control, so the handler is removed before it is added;
            ' this keeps exactly one subscription per control.
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' the sender object will be the DataGridViewTextBoxEditingControl
        Dim s As String = e.KeyChar.ToString
        Dim i As Integer
        i = Asc(e.KeyChar.ToString)
        ' Only codes 48 to 57 (the digits 0 to 9) and 8 (backspace) pass; any other character is
        ' replaced so it is not typed. This applies to every text cell being edited in the grid
        ' and keeps the person count numeric.
        If ((i > 47 And i < 58) Or i = 8) Then
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub LoadMultiGroups()
        objError = New ErrorObj
        Dim Count As Integer = 0

        MultiGroupManagement.GetMultiGroups(objDataView, objError)
        If objError.Message = "" Then
            Dg_GroupAndPersons.DataSource = objDataView

            While Count < Dg_GroupAndPersons.RowCount
                Dim RowId As Integer
                RowId = Dg_GroupAndPersons.Rows(Count).Cells("Id").Value
                ' Every row starts with a count of "0", and LoadDetails increments from this
                ' value.
                CType(Me.Dg_GroupAndPersons.Rows(Count).Cells("NoofPerson"), DataGridViewTextBoxCell).Value = "0"
                Count = Count + 1
            End While

        End If

    End Sub

    Private Sub LoadDetails()


        Dim objError As New ErrorObj
        MultiCardCombinationManagement.GetMultiCardCombinationDetailsById(ObjMultiCardCombination, objError)
        If objError.Message = "" Then
            txt_MultiCardGroupName.Text = ObjMultiCardCombination.MultiCardCombinationName
            Dim Groups As String
            Dim Count As Integer
            Dim rowcount As Integer
            ' The trailing comma makes Split return the five slot values plus an empty piece,
            ' which Length - 1 skips.
            Groups = CStr(ObjMultiCardCombination.Group1) & "," & CStr(ObjMultiCardCombination.Group2) & "," & CStr(ObjMultiCardCombination.Group3) & "," & CStr(ObjMultiCardCombination.Group4) & "," & CStr(ObjMultiCardCombination.Group5) & ","
            Count = 0
            rowcount = 0
            Dim ChangeColor As String
            Dim Values As String = ""
            While Count < Groups.Split(",").Length - 1
                Values = Groups.Split(",")(Count)
                rowcount = 0
                ' Each slot that equals a row's Id checks that row and adds one to its count,
                ' reversing the flattening done in Save. Slots 3,3,7,0,0 give group 3 a count of 2
                ' and group 7 a count of 1. Zero slots match only a row whose Id is 0.
                While rowcount < Dg_GroupAndPersons.RowCount
                    If Values = CStr(Dg_GroupAndPersons.Rows(rowcount).Cells("Id").Value) Then
                        CType(Dg_GroupAndPersons.Rows(rowcount).Cells("Check"), DataGridViewCheckBoxCell).Value = True
                        ChangeColor = CType(Dg_GroupAndPersons.Rows(rowcount).Cells("NoofPerson"), DataGridViewTextBoxCell).Value
                        ' An empty cell is treated as zero, so the first match sets the count to
                        ' 1.
                        If ChangeColor = "" Then
                            ChangeColor = 1
                        Else
                            ChangeColor = CInt(ChangeColor) + 1
                        End If

                        CType(Dg_GroupAndPersons.Rows(rowcount).Cells("NoofPerson"), DataGridViewTextBoxCell).Value = ChangeColor
                    End If
                    rowcount = rowcount + 1
                End While
                Count = Count + 1
            End While

        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub MulticardCombinationForAddAndEdit(ByVal ObjMultiCardCombination As Master.MultiCardCombination, ByVal objError As ErrorObj)
        ' The text holds several statements separated by ";". They delete the door's existing
        ' multi-card record, write the new one with its index, door and five tab-separated group
        ' slots, and set the door's MultiCardOpenDoor option to 1. The door comes from the
        ' combination's DoorNumber, not the form's DoorNumber field.
        InsertMulticardCombinationCommand = "data delete multimcard DoorId=" + ObjMultiCardCombination.DoorNumber + " ;" + "data update multimcard Index=" + CStr(ObjMultiCardCombination.MultiCardCombinationId) + vbTab + "DoorId=" + ObjMultiCardCombination.DoorNumber + vbTab + "Group1=" + CStr(ObjMultiCardCombination.Group1) + vbTab + "Group2=" + CStr(ObjMultiCardCombination.Group2) + vbTab + "Group3=" + CStr(ObjMultiCardCombination.Group3) + vbTab + "Group4=" + CStr(ObjMultiCardCombination.Group4) + vbTab + "Group5=" + CStr(ObjMultiCardCombination.Group5) + ";" + "option set Door" + ObjMultiCardCombination.DoorNumber + "MultiCardOpenDoor=1;"

        Dim Value As String = ""

        ' Save writes the slots of one group next to each other, so comparing each slot with the
        ' one before uploads each group's members once. For example, slots 3,3,7,0,0 append the
        ' members of group 3 and then those of group 7.
        If ObjMultiCardCombination.Group1 <> 0 Then
            Value = GetMultiGroup(ObjMultiCardCombination.Group1)
        End If

        If ObjMultiCardCombination.Group2 <> 0 Then
            If ObjMultiCardCombination.Group2 <> ObjMultiCardCombination.Group1 Then
                Value = Value & GetMultiGroup(ObjMultiCardCombination.Group2)
            End If
        End If

        If ObjMultiCardCombination.Group3 <> 0 Then
            ' Skipped when it equals Group2, because those members were already appended. A group
            ' with several persons fills adjacent slots, so each slot is compared with the one before.
            If ObjMultiCardCombination.Group3 <> ObjMultiCardCombination.Group2 Then
                Value = Value & GetMultiGroup(ObjMultiCardCombination.Group3)
            End If
        End If

        If ObjMultiCardCombination.Group4 <> 0 Then
            ' Skipped when it equals Group3, because those members were already appended.
            If ObjMultiCardCombination.Group4 <> ObjMultiCardCombination.Group3 Then
                Value = Value & GetMultiGroup(ObjMultiCardCombination.Group4)
            End If
        End If

        If ObjMultiCardCombination.Group5 <> 0 AndAlso ObjMultiCardCombination.Group5 <> ObjMultiCardCombination.Group4 Then
            Value = Value & GetMultiGroup(ObjMultiCardCombination.Group5)
        End If

        ' All member lines share one "data update user" statement; each line ends with a newline,
        ' and the statement is closed with ";" below.
        If Value <> "" Then
            Value = "data update user " & Value

        End If

        If Value = "" Then
            InsertMulticardCombinationCommand = InsertMulticardCombinationCommand
        Else
            InsertMulticardCombinationCommand = InsertMulticardCombinationCommand & Value & ";"
        End If

        ObjControllerCommand.ControllerCommandContent = InsertMulticardCombinationCommand
        ' The command is stored against the combination's ControllerId. Failures are shown here
        ' and do not reach the caller.
        ControllerCommandManagement.AddMultiCardCombinationCommand(ObjControllerCommand, ObjMultiCardCombination.ControllerId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Builds one tab-separated line per member of the group: card number, pin in the device, an
    ''' empty password, the group id, and start and end dates taken from DOJ and DOR as yyyyMMdd.
    ''' Errors go through the form-level objError. On a lookup error it shows the message and
    ''' returns an empty string, so that group adds no user lines.
    ''' </summary>
    Private Function GetMultiGroup(ByVal Groupid As Integer) As String
        Dim objDataView As New DataView
        Dim Count As Integer = 0
        Dim Values As String = ""
        MultiGroupManagement.GetMultiGroupMembers(Groupid, objDataView, objError)
        If objError.Message = "" Then
            While Count < objDataView.Count
                Values = Values & "CardNo=" + CType(objDataView.Item(Count).Item("EmployeeRFIDNumber"), Object) & vbTab & "Pin=" & CType(objDataView.Item(Count).Item("EmployeeCodeInDevice"), Object) & vbTab & "Password= " & vbTab & "Group=" & CStr(Groupid) & vbTab & "StartTime=" & CType(objDataView.Item(Count).Item("DOJ"), Date).ToString("yyyyMMdd") & vbTab & "EndTime=" & CType(objDataView.Item(Count).Item("DOR"), Date).ToString("yyyyMMdd") & vbNewLine
                Count = Count + 1
            End While
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        GetMultiGroup = Values
    End Function

End Class
