' Lists shift calendars in a grid and opens the add, edit and scheduling dialogs, or deletes the
' selected calendar. PopulateDatagrid fills the grid from ShiftCalendarManagement. It is rerun
' after a dialog reports changes and after a successful delete. The edit, delete and schedule
' actions read the Id column of the row holding the first selected cell. Button availability
' depends on both the login user's permission names and whether the grid has rows.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Master
Imports System.Data.DataTable
Imports System.Data.SqlClient
Public Class frmShiftCalendars

#Region "~Declaration"
    ''' <summary>
    ''' Shared error holder; each method that calls the management layer replaces it with a fresh
    ''' instance first, so an earlier message is not read as a new failure.
    ''' </summary>
    Dim objError As New ErrorObj
#End Region
    Private Sub frmShiftCalendars_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only designer-defined columns show; the handlers below look up cells by the names "Id"
        ' and "ShiftCalendarShortName", so those columns must exist.
        Me.Dg_ShiftCalendar.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        ' PopulateDatagrid enables Edit, Delete and Schedule only when rows exist and the matching
        ' permission is held; the checks below apply the same limits and also cover Add, which the
        ' grid refresh never touches.
        PopulateDatagrid()
        If Not Main.objLoginUser.PermissionNameList.Contains("AddShiftCalendars") Then
            Me.btn_Add.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("EditShiftCalendars") Then
            Me.btn_Edit.Enabled = False
            ' Scheduling is gated by the edit permission rather than a permission of its own.
            Me.btn_ScheduleShiftcalendar.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteShiftCalendars") Then
            Me.btn_Delete.Enabled = False

        End If


    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click

        Dim frm As New frmShiftCalendarDetails
        Dim obj As New ShiftCalendar
        obj.ShiftCalendarId = 0
        frm.ShowDialog()
        ' Refresh and reselect only when the details dialog reports a saved change;
        ' Main.LastAddedId picks the row to highlight.
        If frm.IsDirty = True Then
            Call Me.PopulateDatagrid()
            Call CommonFunctions.SelectItemRowInDatagrid(Dg_ShiftCalendar, Main.LastAddedId)
            Dg_ShiftCalendar.Select()
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim frm As New frmShiftCalendarDetails
        Dim ObjShiftCalendar As New ShiftCalendar
        ' Edit is disabled whenever the grid is empty, so a selected row is expected here.
        ObjShiftCalendar.ShiftCalendarId = CInt(Dg_ShiftCalendar.Rows(Dg_ShiftCalendar.SelectedCells(0).RowIndex).Cells("Id").Value)
        frm.ObjShiftCalendar = ObjShiftCalendar
        frm.ShowDialog()

        If frm.IsDirty = True Then
            Call Me.PopulateDatagrid()
            Call CommonFunctions.SelectItemRowInDatagrid(Dg_ShiftCalendar, Main.LastAddedId)
            Dg_ShiftCalendar.Select()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Shift Calender", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim intShiftCalendarId As Integer
            intShiftCalendarId = CInt(Dg_ShiftCalendar.Rows(Dg_ShiftCalendar.SelectedCells(0).RowIndex).Cells("Id").Value)
            ShiftCalendarManagement.DeleteShiftCalendarbyId(intShiftCalendarId, objError)
            ' An empty Message means the delete succeeded, and only then is the grid reloaded.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Calendar deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call PopulateDatagrid()

            End If
        End If
    End Sub

   
    Private Sub btnScheduleShiftcalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ScheduleShiftcalendar.Click
        Dim frm As New frmShiftCalendarShedular
        ' The scheduler receives both the id and the short name from the same selected row.
        frm.ShiftCalendarId = CInt(Dg_ShiftCalendar.Rows(Dg_ShiftCalendar.SelectedCells(0).RowIndex).Cells("Id").Value)
        frm.ShiftCalendarShortName = CStr(Dg_ShiftCalendar.Rows(Dg_ShiftCalendar.SelectedCells(0).RowIndex).Cells("ShiftCalendarShortName").Value)

        frm.ShowDialog()
    End Sub
#Region "~Populate Datagrid"

    Private Sub PopulateDatagrid()
        Dim dataviewCalendar As New DataView
        objError = New ErrorObj
        ' On failure the message is shown and the grid keeps its previous data source and record
        ' count.
        ShiftCalendarManagement.GetShiftCalendarDetails(dataviewCalendar, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_ShiftCalendar.DataSource = dataviewCalendar
            lbl_TotalRecords.Text = "Total Records :  " & dataviewCalendar.Count
            ' With no rows, every action that reads a selected row is disabled regardless of
            ' permission.
            If dataviewCalendar.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
                btn_ScheduleShiftcalendar.Enabled = False
            Else


                ' With rows, buttons are re-enabled only for permissions held; a user with edit
                ' but not delete permission gets Edit and Schedule while Delete stays off.
                If Main.objLoginUser.PermissionNameList.Contains("EditShiftCalendars") Then
                    btn_Edit.Enabled = True
                    btn_ScheduleShiftcalendar.Enabled = True
                End If
                If Main.objLoginUser.PermissionNameList.Contains("DeleteShiftCalendars") Then
                    btn_Delete.Enabled = True
                End If
            End If
        End If

    End Sub
#End Region

End Class
