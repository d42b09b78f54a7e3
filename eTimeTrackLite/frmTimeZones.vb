' Lists the configured time zones in a grid and lets the user add, edit or delete them. Add and
' Edit open frmTimeZoneDetails as a modal dialog and reload the grid only when that dialog reports
' a change. Delete removes the record through TimeZoneManagement, then queues a matching delete
' command for the controllers returned by ControllerManagement. PopulateDatagrid is the single
' reload path, and it also sets the record count and button states.
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmTimeZones

    ''' <summary>
    ''' Shared by delete and reload, and recreated before each of them so an earlier message cannot
    ''' make a later call look failed.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Reused across deletes; only its command content is set here before it is queued.
    ''' </summary>
    Dim ObjControllerCommand As New eTimeTrackLiteLibrary.Data.Master.ControllerCommand

    Private Sub frmTimeZones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Columns come from the designer, so the "Id" column lookups below depend on that column
        ' existing.
        Dg_TimeZone.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        Call PopulateDatagrid()

    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim Frm As New frmTimeZoneDetails
        Dim ObjTimeZone As New eTimeTrackLiteLibrary.Data.Master.TimeZone

        ' An Id of 0 marks a new record, whereas Edit passes the Id of the selected row.
        ObjTimeZone.TimeZoneId = 0
        Frm.objTimeZone = ObjTimeZone
        Frm.ShowDialog()
        ' The grid is rebuilt only after a saved change, and the row matching Main.LastAddedId is
        ' then selected.
        If Frm.IsDirty = True Then
            Call PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_TimeZone, Main.LastAddedId)
            Dg_TimeZone.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim Frm As New frmTimeZoneDetails
        Dim ObjTimeZone As New eTimeTrackLiteLibrary.Data.Master.TimeZone

        ' Reads the row of the first selected cell, so a selection must exist.
        ObjTimeZone.TimeZoneId = Dg_TimeZone.Rows(Dg_TimeZone.SelectedCells.Item(0).RowIndex).Cells("Id").Value
        Frm.objTimeZone = ObjTimeZone
        Frm.ShowDialog()
        If Frm.IsDirty = True Then
            Call PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_TimeZone, Main.LastAddedId)
            Dg_TimeZone.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim TimeZoneId As Integer

        If MessageBox.Show("Are you sure you want to delete?", "Delete TimeZone", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            TimeZoneId = Dg_TimeZone.Rows(Dg_TimeZone.SelectedCells.Item(0).RowIndex).Cells("Id").Value

            ' An empty objError.Message after the call means success, and the same rule applies to
            ' every library call here.
            TimeZoneManagement.DeleteTimeZone(TimeZoneId, objError)

            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("TimeZone Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call PopulateDatagrid()
            End If

            'Delete TimeZone In Device
            If objError.Message = "" Then

                Dim ControllerList As New ArrayList


                ControllerManagement.GetControllerList(ControllerList, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ObjControllerCommand.ControllerCommandContent = "data delete timezone TimezoneId= " & TimeZoneId

                ControllerCommandManagement.AddTimeZoneControllerCommand(ObjControllerCommand, ControllerList, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If

    End Sub

    Private Sub Dg_TimeZone_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dg_TimeZone.SelectionChanged
        If Dg_TimeZone.SelectedRows.Count > 0 Then
            ' The time zone with Id 1 can never be deleted from this form.
            If Dg_TimeZone.SelectedRows(0).Cells("Id").Value = 1 Then
                btn_Delete.Enabled = False
            Else
                btn_Delete.Enabled = True
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim GridDataView As New DataView
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        TimeZoneManagement.GetTimeZones(GridDataView, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dg_TimeZone.DataSource = GridDataView
        lbl_TotalRecords.Text = "Total Records :  " & GridDataView.Count

        ' An empty grid disables both buttons, and a selected first row with Id 1 disables only
        ' Delete.
        If GridDataView.Count = 0 Then
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
        ElseIf Dg_TimeZone.SelectedRows(0).Cells("Id").Value = 1 Then
            btn_Delete.Enabled = False
        Else
            btn_Edit.Enabled = True
            btn_Delete.Enabled = True
        End If
    End Sub
End Class
