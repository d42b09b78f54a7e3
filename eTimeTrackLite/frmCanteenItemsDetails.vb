' Dialog for adding or editing one canteen item. The caller sets objCanteenItem before showing the
' form, and a nonzero id loads the stored values into the text boxes for updating. Saving copies
' the boxes back into the same object, calls the add or update routine, and on success sets
' IsDirty and closes the form. Failure is signalled by a nonempty Message on the ErrorObj passed
' to each call.
Imports eTimeTrackLiteLibrary

Public Class frmCanteenItemsDetails

    ''' <summary>
    ''' Shared with the caller, which sets it before Load and reads it afterward. Its CanteenItemId
    ''' chooses between add and update.
    ''' </summary>
    Public objCanteenItem As New Data.Master.CanteenItem
    ''' <summary>
    ''' Becomes True only after a successful add or update. It stays False on close or error.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmCompanyDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An id of 0 marks a new item, so the boxes stay empty and the button keeps its add
        ' caption.
        If objCanteenItem.CanteenItemId <> 0 Then
            btn_save.Text = "Update"
            LoadDetails()
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim objError As New Data.Common.ErrorObj

        objCanteenItem.CanteenItemName = Trim(txt_itemName.Text)
        objCanteenItem.CanteenItemCode = Trim(txt_ItemCode.Text)
        objCanteenItem.EmployeeContribution = txt_EmployeeContriBution.Text
        objCanteenItem.EmployerContribution = txt_EmployerContriBution.Text
        objCanteenItem.CanteenItemSName = txt_ShortName.Text
        

        ' A blank contribution box is stored as 0, so an empty value never reaches the add or
        ' update call.
        If Trim(objCanteenItem.EmployeeContribution) = "" Then
            objCanteenItem.EmployeeContribution = 0
        End If
        If Trim(objCanteenItem.EmployerContribution) = "" Then
            objCanteenItem.EmployerContribution = 0
        End If
        If (objCanteenItem.CanteenItemId = 0) Then
            Manage.CanteenItemManagement.AddCanteenItem(objCanteenItem, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Canteen Item Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else
            Manage.CanteenItemManagement.UpdateCanteenItem(objCanteenItem, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Canteen Item Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' Runs even when the save failed.
        Main.LastAddedId = objCanteenItem.CanteenItemId

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub LoadDetails()
        Dim objError As New Data.Common.ErrorObj
        ' Fills objCanteenItem in place, using the id it already holds.
        Manage.CanteenItemManagement.GetCanteenItemDetailsById(objCanteenItem, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Disabling save keeps an update from writing the empty boxes over the stored record.
            btn_save.Enabled = False
            Exit Sub
        End If
        txt_itemName.Text = objCanteenItem.CanteenItemName
        txt_ItemCode.Text = objCanteenItem.CanteenItemCode
        txt_EmployeeContriBution.Text = objCanteenItem.EmployeeContribution
        txt_EmployerContriBution.Text = objCanteenItem.EmployerContribution
        txt_ShortName.Text = objCanteenItem.CanteenItemSName
    End Sub
End Class
