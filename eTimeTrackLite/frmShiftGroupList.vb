' Lists shift groups in a grid and lets the user add, edit or delete them according to the login
' user's permissions. PopulateDatagrid is the single refresh path: it reloads the list through
' ShiftGroupManagement, updates the record count and re-enables Edit and Delete only when rows
' exist and the matching permission is held. Add and Edit open frmShiftGroups modally and refresh
' only if that form reports IsDirty. Library calls report failure through objError, where an empty
' Message means success.
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage

Public Class frmShiftGroupList

    ''' <summary>
    ''' Shared error holder; it is recreated before each library call so a stale message is not read
    ''' as a new failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

    Private Sub frmShiftGroupList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns must be predefined in the designer; the grid's "Id" column is read by Edit and
        ' Delete.
        Me.Dg_ShiftGroup.AutoGenerateColumns = False
        Call PopulateDatagrid()

        ' Runs after PopulateDatagrid, which never enables Add and enables Edit and Delete only
        ' with permission, so these checks stay in force.
        If Not Main.objLoginUser.PermissionNameList.Contains("AddShifts") Then
            Me.btn_Add.Enabled = False
        End If

        If Not Main.objLoginUser.PermissionNameList.Contains("EditShifts") Then
            Me.btn_Edit.Enabled = False
        End If

        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteShifts") Then
            Me.btn_Delete.Enabled = False
        End If

    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Shift Group", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' The Id is taken from the row holding the first selected cell, not from the current
            ' row.
            Dim iShiftGroupId As Integer = Me.Dg_ShiftGroup.Rows(Me.Dg_ShiftGroup.SelectedCells(0).RowIndex).Cells("Id").Value

            eTimeTrackLiteLibrary.Manage.ShiftGroupManagement.DeleteShiftGroup(iShiftGroupId, objError)

            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Group Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call PopulateDatagrid()
            End If

        End If

    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim frmSG As New frmShiftGroups
        Dim objSG As New eTimeTrackLiteLibrary.Data.Master.ShiftGroup

        objSG.ShiftGroupId = Me.Dg_ShiftGroup.Rows(Me.Dg_ShiftGroup.SelectedCells(0).RowIndex).Cells("Id").Value
        frmSG.objShiftGroup = objSG
        frmSG.ShowDialog()

        ' Refreshes only when the dialog saved changes, then reselects the row whose Id is
        ' Main.LastAddedId.
        If frmSG.IsDirty = True Then
            Call PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Me.Dg_ShiftGroup, Main.LastAddedId)
        End If
        frmSG.Dispose()
    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim frmSG As New frmShiftGroups
        Dim objSG As New eTimeTrackLiteLibrary.Data.Master.ShiftGroup

        objSG.ShiftGroupId = 0
        frmSG.ShowDialog()

        If frmSG.IsDirty = True Then
            Call PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Me.Dg_ShiftGroup, Main.LastAddedId)
        End If
        frmSG.Dispose()
    End Sub

    Private Sub PopulateDatagrid()
        Dim holidayList As New DataView

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' The view is filled through the ByRef argument; on error the grid keeps its previous data
        ' source.
        eTimeTrackLiteLibrary.Manage.ShiftGroupManagement.GetShiftGroupList(holidayList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.Dg_ShiftGroup.DataSource = holidayList
            Me.lbl_TotalRecords.Text = "Total Records :  " & holidayList.Count

            ' With no rows, Edit and Delete are disabled, because both read the grid's selected
            ' cell.
            If holidayList.Count = 0 Then
                Me.btn_Edit.Enabled = False
                Me.btn_Delete.Enabled = False
            Else

                If Main.objLoginUser.PermissionNameList.Contains("EditShifts") Then
                    Me.btn_Edit.Enabled = True
                End If

                If Main.objLoginUser.PermissionNameList.Contains("DeleteShifts") Then
                    Me.btn_Delete.Enabled = True
                End If

            End If

        End If
    End Sub

End Class
