' Lists canteen timing records in a grid and lets the user add, edit or delete them. Add and Edit
' pass a CanteenTiming object to the details dialog, with Id 0 for a new record or the selected
' row's Id otherwise. If the dialog reports IsDirty, they reload the grid and reselect the row
' matching Main.LastAddedId. Delete asks for confirmation, calls the management layer and reloads
' the grid on success. Both data calls report failure through the shared objError, where a
' non-empty Message means an error.
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmCanteenTimings
    ''' <summary>
    ''' Shared by Delete and PopulateDatagrid. Each one replaces it before its call so an earlier
    ''' message cannot be mistaken for a new failure.
    ''' </summary>
    Dim objError As New ErrorObj

    Private Sub frmCanteenTimings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        ' Only the grid's predefined columns are shown, and Edit and Delete read their key from
        ' the "Id" column.
        Dg_CanteenTiming.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objfrmCanteenTimingsDetails As New frmCanteenTimingsDetails()
        Dim objCanteenTiming As New eTimeTrackLiteLibrary.Data.Master.CanteenTiming
        ' Add sends Id 0, while Edit sends the Id of the selected row.
        objCanteenTiming.CanteenTimingId = 0

        objfrmCanteenTimingsDetails.objCanteenTiming = objCanteenTiming
        objfrmCanteenTimingsDetails.ShowDialog()
        If objfrmCanteenTimingsDetails.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_CanteenTiming, Main.LastAddedId)
            Dg_CanteenTiming.Select()
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim objfrmCanteenTimingsDetails As New frmCanteenTimingsDetails()
        Dim objCanteenTiming As New eTimeTrackLiteLibrary.Data.Master.CanteenTiming
        ' Uses the row of the first selected cell. A selection must exist, which PopulateDatagrid
        ' ensures by disabling Edit when the list is empty.
        objCanteenTiming.CanteenTimingId = CInt(Dg_CanteenTiming.Rows(Dg_CanteenTiming.SelectedCells(0).RowIndex).Cells("Id").Value)

        objfrmCanteenTimingsDetails.objCanteenTiming = objCanteenTiming
        objfrmCanteenTimingsDetails.ShowDialog()
        If objfrmCanteenTimingsDetails.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_CanteenTiming, Main.LastAddedId)
            Dg_CanteenTiming.Select()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj()
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Canteen Timing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim intCanteenTimingId As Integer = CInt(Dg_CanteenTiming.Rows(Dg_CanteenTiming.SelectedCells(0).RowIndex).Cells("Id").Value)
            CanteenTimingManagement.DeleteCanteenTiming(intCanteenTimingId, objError)
            ' An empty Message means the delete succeeded.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Canteen Timing Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim dvCanteenTimings As New DataView
        objError = New ErrorObj()
        CanteenTimingManagement.GetCanteenTimingDetails(dvCanteenTimings, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_CanteenTiming.DataSource = dvCanteenTimings
            ' For example, three rows give "Total Records :  3".
            lbl_TotalRecords.Text = "Total Records :  " & dvCanteenTimings.Count
            ' Both Edit and Delete read SelectedCells(0), so they are disabled when there are no
            ' rows to select.
            If dvCanteenTimings.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
    End Sub
End Class
