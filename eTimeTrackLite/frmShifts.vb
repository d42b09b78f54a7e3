' Lists shift records in a grid and lets the user add, edit or delete them, with each button
' governed by the logged-in user's permission names. Changes go through frmShiftDetails or
' ShiftManagement, and on success the grid is reloaded by PopulateDatagrid. PopulateDatagrid
' resets the shared objError before each call and reads its Message afterward. After an add or
' edit, the row matching Main.LastAddedId is reselected.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmShifts

    Private objError As New ErrorObj

#Region "Form level events"

    Private Sub frmShifts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns are defined in the designer and not generated from the data, so the "Id" column
        ' read later must exist there.
        Dg_Shift.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        PopulateDatagrid()

        'Check Permission 
        If Main.objLoginUser.PermissionNameList.Contains("AddShifts") = False Then
            btn_Add.Enabled = False
        End If
        If Main.objLoginUser.PermissionNameList.Contains("EditShifts") = False Then
            btn_Edit.Enabled = False
        End If
        If Main.objLoginUser.PermissionNameList.Contains("DeleteShifts") = False Then
            btn_Delete.Enabled = False
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim ofrm As New frmShiftDetails
        Dim objshift As New Shift
        objshift.ShiftId = 0
        ofrm.ShowDialog()
        ' The grid is reloaded only when the details dialog reports IsDirty, so cancelling leaves
        ' the current view and selection as they were.
        If ofrm.IsDirty = True Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Shift, Main.LastAddedId)
            Dg_Shift.Select()
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        ' With no cell selected there is no row to read an Id from, so the click does nothing.
        If Dg_Shift.SelectedCells.Count = 0 Then Exit Sub
        Dim ofrm As New frmShiftDetails
        Dim objshift As New Shift
        ' The dialog receives a shift holding only the Id, taken from the row of the first
        ' selected cell.
        objshift.ShiftId = Dg_Shift.Rows(Dg_Shift.SelectedCells(0).RowIndex).Cells("Id").Value
        ofrm.ObjShift = objshift
        ofrm.ShowDialog()
        If ofrm.IsDirty = True Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Shift, Main.LastAddedId)
            Dg_Shift.Select()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Dim ShiftId As Integer
        ' A fresh ErrorObj is needed because an empty Message is what signals success after
        ' DeleteShift.
        objError = New ErrorObj
        If Dg_Shift.SelectedCells.Count = 0 Then Exit Sub
        If (MessageBox.Show("Are You Sure You want to perform delete?", "Delete Shift", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            ShiftId = Dg_Shift.Rows(Dg_Shift.SelectedCells(0).RowIndex).Cells("Id").Value
            ShiftManagement.DeleteShift(ShiftId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

#End Region

#Region "Methods and function"

    Private Sub PopulateDatagrid()

        Dim ObjDataView As New DataView
        objError = New ErrorObj

        ShiftManagement.GetShiftDetails(ObjDataView, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Shift.DataSource = ObjDataView
            ' The count comes from the returned view, so seven shifts show "Total Records :  7".
            lbl_TotalRecords.Text = "Total Records :  " & CStr(ObjDataView.Count)
        End If

    End Sub

    Private Sub Dg_Shift_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dg_Shift.SelectionChanged
        ' check shift perancangan not 
        If Dg_Shift.SelectedRows.Count > 0 Then
            ' A selected row whose Id is 5 always has Delete disabled, whatever the permissions.
            ' Other rows re-enable Edit and Delete according to permission. With no whole row
            ' selected, the buttons keep their current state.
            If Dg_Shift.SelectedRows(0).Cells("Id").Value = 5 Then
                btn_Delete.Enabled = False
            Else
                'Check Permission
                If Main.objLoginUser.PermissionNameList.Contains("EditShifts") = True Then
                    btn_Edit.Enabled = True
                End If
                If Main.objLoginUser.PermissionNameList.Contains("DeleteShifts") = True Then
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub

#End Region

End Class
