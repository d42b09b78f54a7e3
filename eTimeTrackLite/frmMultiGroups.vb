' Lists multi groups in a grid and lets the user add, edit or delete them. Add and Edit open
' frmMultiGroupDetails modally with a MultiGroup object and refresh only when that dialog reports
' IsDirty. Every successful change ends in PopulateDatagrid, which reloads a DataView from
' MultiGroupManagement and toggles the Edit and Delete buttons. Failures come back as a non-empty
' message on the shared objError rather than as exceptions.
Imports eTimeTrackLiteLibrary

Public Class frmMultiGroups

#Region "Variables"
    Dim objError As New Data.Common.ErrorObj
#End Region

    Private Sub frmMultiGroups_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the columns defined on the grid are shown, and Edit and Delete read the row's value
        ' through the column named "Id".
        Dg_MultiGroups.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        Call PopulateDatagrid()
    End Sub

    Private Sub btn_Add_Click(sender As System.Object, e As System.EventArgs) Handles btn_Add.Click
        Dim objfrmMultiGroupDetails As New frmMultiGroupDetails
        Dim objMultiGroups As New Data.Master.MultiGroup

        ' Add passes an id of 0, whereas Edit passes the id of the selected row.
        objMultiGroups.MultiGroupId = 0

        objfrmMultiGroupDetails.objMultiGroup = objMultiGroups
        objfrmMultiGroupDetails.ShowDialog()

        If objfrmMultiGroupDetails.IsDirty Then
            Call PopulateDatagrid()
            Call Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_MultiGroups, Main.LastAddedId)
            Dg_MultiGroups.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click
        Dim objfrmMultiGroupDetails As New frmMultiGroupDetails
        Dim objMultiGroup As New Data.Master.MultiGroup


        ' Takes the row of the first selected cell. This depends on PopulateDatagrid disabling
        ' Edit when the grid is empty, since SelectedCells(0) needs at least one selected cell.
        objMultiGroup.MultiGroupId = Dg_MultiGroups.Rows(Dg_MultiGroups.SelectedCells(0).RowIndex).Cells("Id").Value


        objfrmMultiGroupDetails.objMultiGroup = objMultiGroup
        objfrmMultiGroupDetails.ShowDialog()
        If objfrmMultiGroupDetails.IsDirty Then
            Call PopulateDatagrid()
            Call Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_MultiGroups, Main.LastAddedId)
            Dg_MultiGroups.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(sender As System.Object, e As System.EventArgs) Handles btn_Delete.Click
        ' A fresh ErrorObj keeps a message left by an earlier call from being read as a failure of
        ' this delete.
        objError = New Data.Common.ErrorObj

        If MessageBox.Show("Are you sure you want to delete?", "Delete MultiGroup", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim iMultiGroupId As Integer = Dg_MultiGroups.Rows(Dg_MultiGroups.SelectedCells(0).RowIndex).Cells("Id").Value
            Call Manage.MultiGroupManagement.DeleteMultiGroup(iMultiGroupId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Multi Group Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim dv As New DataView
        objError = New Data.Common.ErrorObj
        Call Manage.MultiGroupManagement.GetMultiGroups(dv, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_MultiGroups.DataSource = dv
            lbl_TotalRecords.Text = "Total Records :  " & dv.Count
            ' With no rows there is nothing to select, so Edit and Delete are disabled.
            If dv.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
    End Sub

End Class
