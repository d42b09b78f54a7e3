' Lists shift rotation records in a grid and lets the user add, edit or delete them. Add and Edit
' open a modal details form, and only when that form reports IsDirty is the grid reloaded and the
' row matching Main.LastAddedId reselected. Delete asks for confirmation, calls the management
' layer, and reloads on success. PopulateDatagrid is the single refresh path, and every operation
' that uses the shared objError field replaces it first so a stale message is not read as a new
' failure.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Public Class frmShiftRoster
    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Private Sub frmShiftRoster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the columns defined in the designer appear, and Edit and Delete read the key from a
        ' column named Id, so that column must exist.
        Dg_ShiftRoster.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        PopulateDatagrid()
    End Sub

    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        Dim frm As New frmShiftRotationMasterDetails
        Dim objShiftRotationMaster As New eTimeTrackLiteLibrary.Data.Master.ShiftRotationMaster
        objShiftRotationMaster.ShiftRotationMasterId = 0
        frm.ShowDialog()
        If frm.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_ShiftRoster, Main.LastAddedId)
            Dg_ShiftRoster.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(sender As Object, e As EventArgs) Handles btn_Edit.Click
        Dim frm As New frmShiftRotationMasterDetails
        Dim objShiftRotationMaster As New eTimeTrackLiteLibrary.Data.Master.ShiftRotationMaster
        ' The key comes from the row of the first selected cell, which assumes a selection exists;
        ' PopulateDatagrid disables this button when the grid is empty.
        objShiftRotationMaster.ShiftRotationMasterId = CInt(Dg_ShiftRoster.Rows(Dg_ShiftRoster.SelectedCells(0).RowIndex).Cells("Id").Value)

        frm.ObjShiftRotationMaster = objShiftRotationMaster
        frm.ShowDialog()
        If frm.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_ShiftRoster, Main.LastAddedId)
            Dg_ShiftRoster.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Shift Roster", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

            Dim IDShiftRoster As Integer = CInt(Dg_ShiftRoster.Rows(Dg_ShiftRoster.SelectedCells(0).RowIndex).Cells("Id").Value)

            ShiftRotationMasterManagement.DeleteShiftRotation(IDShiftRoster, objError)

            ' An empty message means the delete succeeded.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Rotation Master Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If

    End Sub

    Private Sub PopulateDatagrid()
        Dim DV_ShiftRoster As New DataView
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ShiftRotationMasterManagement.GetShiftRotationDetails(DV_ShiftRoster, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_ShiftRoster.DataSource = DV_ShiftRoster
            lbl_TotalRecords.Text = "Total Records :  " & CStr(DV_ShiftRoster.Count)
            ' With zero rows there is no cell to read an Id from, so Edit and Delete are turned
            ' off.
            If DV_ShiftRoster.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If

        End If

    End Sub

End Class
