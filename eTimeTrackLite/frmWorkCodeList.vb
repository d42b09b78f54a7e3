' Lists work codes in a grid and lets the user add, edit or delete them. Add and edit open the
' frmWorkCode dialog. The grid is reloaded only when that dialog reports a change, and the row
' with Main.LastAddedId is then selected again. Each library call gets a fresh objError, and an
' empty Message is read as success. The Edit and Delete buttons are switched by the row count, the
' Id of the entered row and the user's ManageWorkCode permission.
Imports eTimeTrackLiteLibrary

Public Class frmWorkCodeList

    Private objError As New Data.Common.ErrorObj

    Private Sub frmWorkCodeList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dg_WorkCode.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btn_Add.Click
        Dim _frmWorkCode As New frmWorkCode
        Dim _WorkCode As New Data.Master.WorkCode
        ' The -1 key marks a new record; edit passes the selected row's Id instead.
        _WorkCode.WorkCode = -1

        _frmWorkCode.ObjWorkCode = _WorkCode
        _frmWorkCode.ShowDialog()

        If _frmWorkCode.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_WorkCode, Main.LastAddedId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click
        Dim _frmWorkCode As New frmWorkCode
        Dim _WorkCode As New Data.Master.WorkCode

        ' The row comes from the first selected cell, so a selection is required; PopulateDatagrid
        ' disables Edit when the grid has no rows.
        _WorkCode.WorkCode = CInt(Dg_WorkCode.Rows(Dg_WorkCode.SelectedCells(0).RowIndex).Cells("Id").Value)

        _frmWorkCode.ObjWorkCode = _WorkCode
        _frmWorkCode.ShowDialog()

        If _frmWorkCode.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_WorkCode, Main.LastAddedId)
        End If

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As System.EventArgs) Handles btn_Delete.Click
        ' A fresh ErrorObj is needed because a leftover message from an earlier call would be read
        ' as a failed delete.
        objError = New Data.Common.ErrorObj

        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete WorkCode", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim Id As Integer = Dg_WorkCode.Rows(Dg_WorkCode.SelectedCells(0).RowIndex).Cells("Id").Value
            Manage.WorkCodeManagement.DeleteWorkCode(Id, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("WorkCode Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the grid from the library's DataView and updates the record count. Zero rows
    ''' disables both Edit and Delete. Otherwise only Edit is enabled, and Delete is left for
    ''' RowEnter to decide per row.
    ''' </summary>
    Private Sub PopulateDatagrid()
        Dim dv As New DataView
        objError = New Data.Common.ErrorObj

        Manage.WorkCodeManagement.GetWorkCodeList(dv, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_WorkCode.DataSource = dv
            lbl_TotalRecords.Text = "Total Records :  " & dv.Count
            If dv.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
            End If
        End If
    End Sub

    Private Sub Dg_WorkCode_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Dg_WorkCode.RowEnter
        ' Negative row indexes are skipped. A row with Id 0 can never be deleted. For other rows,
        ' Delete is enabled only with the ManageWorkCode permission; without it the button keeps
        ' whatever state it already had.
        If e.RowIndex >= 0 Then
            If CInt(Dg_WorkCode.Rows(e.RowIndex).Cells("Id").Value) = 0 Then
                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("ManageWorkCode") Then
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub

End Class
