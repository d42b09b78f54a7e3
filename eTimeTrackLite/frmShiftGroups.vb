' Lets the user create or edit a shift group by typing its names and moving shifts between an
' available list box (lst_Shift) and an allowed list box (lst_AllowedShiftList). Each list box is
' bound to its own ArrayList, and every move changes the ArrayLists first and then calls
' LoadUpdate to rebind both boxes and set which move buttons are enabled. On load the available
' shifts are fetched, and when objShiftGroup already has a nonzero id its saved details are loaded
' and its shifts moved to the allowed side. Saving then adds or updates through
' ShiftGroupManagement, depending on that id.
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmShiftGroups
    ''' <summary>
    ''' Callers set a nonzero ShiftGroupId here before showing the form to edit an existing group;
    ''' zero means a new group is added on save.
    ''' </summary>
    Public objShiftGroup As New eTimeTrackLiteLibrary.Data.Master.ShiftGroup
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Set to True only after a successful add or update, so a caller can tell whether anything was
    ''' saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Backing data for lst_Shift; together with objAllowedShiftList it holds the shift records,
    ''' each moved from one list to the other by the buttons.
    ''' </summary>
    Dim objAvailableShiftList As New ArrayList
    Dim objAllowedShiftList As New ArrayList
    
    ''' <summary>
    ''' LoadShiftList must run first, because LoadDetails matches the group's saved shift ids
    ''' against the available list.
    ''' </summary>
    Private Sub frmShiftGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShiftList()
        If objShiftGroup.ShiftGroupId <> 0 Then
            btn_save.Text = "Update"
            LoadDetails()
        End If

    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' A fresh ErrorObj is used so that a message left from an earlier call is not mistaken for
        ' a new failure; an empty Message means success.
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objShiftGroup.ShiftGroupFName = Trim(txt_ShiftGroupName.Text)
        objShiftGroup.ShiftGroupSName = txt_Shortname.Text
        ' The group receives the ArrayList itself, and only the full name above is trimmed.
        objShiftGroup.ShiftList = objAllowedShiftList
        If objShiftGroup.ShiftGroupId = 0 Then
            eTimeTrackLiteLibrary.Manage.ShiftGroupManagement.AddShiftGroup(objShiftGroup, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Group Added Successfully. ", "Success", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else
            eTimeTrackLiteLibrary.Manage.ShiftGroupManagement.UpdateShiftGroup(objShiftGroup, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Group Updated Successfully. ", "Success", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' This runs on every path, including after an error message.
        Main.LastAddedId = objShiftGroup.ShiftGroupId
    End Sub
    Private Sub LoadDetails()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Fills objShiftGroup from its id; on failure Save is disabled so a group that was never
        ' loaded cannot be written back.
        eTimeTrackLiteLibrary.Manage.ShiftGroupManagement.GetShiftGroupDetailsById(objShiftGroup, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            btn_save.Enabled = False
            Exit Sub
        End If
        txt_ShiftGroupName.Text = objShiftGroup.ShiftGroupFName
        txt_Shortname.Text = objShiftGroup.ShiftGroupSName
        ' For each saved id, the matching record is found by index j in objAvailableShiftList and
        ' that same index is taken from lst_Shift, which works because lst_Shift is bound to that
        ' list in the same order. If the group has no shifts, LoadUpdate is not called here.
        For i = 0 To objShiftGroup.ShiftList.Count - 1
            For j = 0 To objAvailableShiftList.Count - 1
                If CType(objAvailableShiftList.Item(j), eTimeTrackLiteLibrary.Data.Common.RecordList).Id = CInt(objShiftGroup.ShiftList.Item(i)) Then
                    objAllowedShiftList.Add(lst_Shift.Items.Item(j))
                    objAvailableShiftList.Remove(lst_Shift.Items.Item(j))
                    Exit For
                End If
            Next
            ' Rebinding after each move keeps lst_Shift's indices in step with
            ' objAvailableShiftList for the next id.
            LoadUpdate()
        Next

    End Sub
    Private Sub LoadShiftList()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Fills objAvailableShiftList; the box is bound only when at least one shift comes back.
        eTimeTrackLiteLibrary.Manage.ShiftManagement.GetShiftNamesListByShiftTypewithoutWeeklyOff("Shift", objAvailableShiftList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        Else
            If objAvailableShiftList.Count > 0 Then
                lst_Shift.DataSource = objAvailableShiftList
                lst_Shift.ValueMember = "Id"
                lst_Shift.DisplayMember = "Name"
            End If
        End If


    End Sub

    Private Sub btn_RemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RemoveAll.Click
        Dim i As Integer
        ' Moves every allowed entry back to the available list, then rebinds both boxes once.
        For i = 0 To lst_AllowedShiftList.Items.Count - 1 Step 1
            objAvailableShiftList.Add(lst_AllowedShiftList.Items.Item(i))
            objAllowedShiftList.Remove(lst_AllowedShiftList.Items.Item(i))
        Next i
        LoadUpdate()

    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        ' Only SelectedItem is moved, so with several selected just one is added.
        If lst_Shift.SelectedItems.Count > 0 Then
            objAllowedShiftList.Add(lst_Shift.SelectedItem)
            objAvailableShiftList.Remove(lst_Shift.SelectedItem)
            LoadUpdate()
        End If

    End Sub

    Private Sub btn_addAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addAll.Click
        Dim i As Integer
        For i = 0 To lst_Shift.Items.Count - 1 Step 1
            objAllowedShiftList.Add(lst_Shift.Items.Item(i))
            objAvailableShiftList.Remove(lst_Shift.Items.Item(i))
        Next i
        LoadUpdate()

    End Sub

    Private Sub btn_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Remove.Click
        If lst_AllowedShiftList.SelectedItems.Count > 0 Then
            objAvailableShiftList.Add(lst_AllowedShiftList.SelectedItem)
            objAllowedShiftList.Remove(lst_AllowedShiftList.SelectedItem)
            LoadUpdate()
        End If
    End Sub
    Private Sub LoadUpdate()
        ' ArrayList raises no change notifications, so clearing DataSource before reassigning the
        ' same list forces the box to show its current contents; an empty list leaves the box
        ' unbound and empty.
        lst_Shift.DataSource = Nothing
        If objAvailableShiftList.Count > 0 Then
            lst_Shift.DataSource = objAvailableShiftList
            lst_Shift.ValueMember = "Id"
            lst_Shift.DisplayMember = "Name"
        End If
        lst_AllowedShiftList.DataSource = Nothing
        If objAllowedShiftList.Count > 0 Then
            lst_AllowedShiftList.DataSource = objAllowedShiftList
            lst_AllowedShiftList.ValueMember = "Id"
            lst_AllowedShiftList.DisplayMember = "Name"
        End If
        ' Remove buttons are enabled only when the allowed box has items, and the add buttons only
        ' when shifts remain available.
        If lst_AllowedShiftList.Items.Count <= 0 Then
            btn_Remove.Enabled = False
            btn_RemoveAll.Enabled = False
        Else
            btn_Remove.Enabled = True
            btn_RemoveAll.Enabled = True
        End If
        If lst_Shift.Items.Count <= 0 Then
            btn_add.Enabled = False
            btn_addAll.Enabled = False
        Else
            btn_add.Enabled = True
            btn_addAll.Enabled = True
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
