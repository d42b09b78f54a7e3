' Lists canteen items in a grid and lets the user add, edit or delete them. Add and Edit pass an
' item object to a details dialog, with id 0 for a new item and the selected row's Id otherwise.
' After the dialog, the grid is reloaded only if the dialog reports IsDirty, and then the row
' whose id is in Main.LastAddedId is selected. Every library call reports failure through
' objError, which is replaced before each call; a non-empty Message is shown instead of
' continuing.
#Region "Imports"
Imports eTimeTrackLiteLibrary.Data.Common
#End Region

Public Class frmCanteenItems
#Region "Variables"
    Dim objError As New ErrorObj()
#End Region

#Region "Form Events"

    Private Sub frmCanteenItems_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        ' Only designer-defined columns appear, and the edit and delete handlers read the column
        ' named "Id", so that column must stay among them.
        Dg_CanteenItem.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub

#End Region

#Region "Add Edit Delete | Click"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim CanteenItemForm As New frmCanteenItemsDetails()
        Dim CanteenItem As New eTimeTrackLiteLibrary.Data.Master.CanteenItem()
        ' Id 0 is what separates an add from an edit, where the selected row's Id is passed
        ' instead.
        CanteenItem.CanteenItemId = 0
        CanteenItemForm.objCanteenItem = CanteenItem
        CanteenItemForm.ShowDialog()
        If CanteenItemForm.IsDirty Then
            PopulateDatagrid()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_CanteenItem, Main.LastAddedId)
            Dg_CanteenItem.Select()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after IsDirty has been read.
        CanteenItemForm.Dispose()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim CanteenItemForm As New frmCanteenItemsDetails()
        Dim CanteenItem As New eTimeTrackLiteLibrary.Data.Master.CanteenItem()
        ' Takes the row of the first selected cell, so at least one cell must be selected;
        ' PopulateDatagrid disables this button when the grid is empty.
        CanteenItem.CanteenItemId = CInt(Me.Dg_CanteenItem.Rows(Dg_CanteenItem.SelectedCells(0).RowIndex).Cells("Id").Value)
        CanteenItemForm.objCanteenItem = CanteenItem
        CanteenItemForm.ShowDialog()
        If CanteenItemForm.IsDirty Then
            PopulateDatagrid()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_CanteenItem, Main.LastAddedId)
            Dg_CanteenItem.Select()
        End If
        CanteenItemForm.Dispose()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj()
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Canteen Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim CanteenItemToDeleteId As Int32 = CInt(Me.Dg_CanteenItem.Rows(Dg_CanteenItem.SelectedCells(0).RowIndex).Cells("Id").Value)
            eTimeTrackLiteLibrary.Manage.CanteenItemManagement.DeleteCanteenItem(CanteenItemToDeleteId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Canteen Item Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

#End Region

#Region "Methods"
    Private Sub PopulateDatagrid()
        Dim CanteenItemView As New DataView
        objError = New ErrorObj()
        eTimeTrackLiteLibrary.Manage.CanteenItemManagement.GetCanteenItemDetails(CanteenItemView, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.Dg_CanteenItem.DataSource = CanteenItemView
            lbl_TotalRecords.Text = "Total Records :  " & CanteenItemView.Count()
            ' With zero rows there is no Id to read, so Edit and Delete are disabled; a later
            ' reload that returns rows enables them again.
            If CanteenItemView.Count() = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
    End Sub
#End Region

End Class
