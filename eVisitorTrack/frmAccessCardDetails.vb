Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common

''' <summary>
''' Adds an access card (AccessCardId 0) or edits the one whose id the caller set. Isdirty tells
''' the caller that a save succeeded; objAccessCard then holds the saved card and its id.
''' </summary>
Public Class frmAccessCardDetails
    ''' <summary>
    ''' The caller sets AccessCardId before Show; both Load and Save branch on whether it is zero.
    ''' </summary>
    Public objAccessCard As New Data.Master.AccessCard
    Public Isdirty As Boolean = False

    Private Sub frmAccessCardDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fields are filled even when the read reports an error, showing whatever the object
        ' then holds.
        If objAccessCard.AccessCardId <> 0 Then
            Dim objError As New ErrorObj
            Manage.AccessCardManagement.GetAccessCardDetailsById(objAccessCard, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            txt_CardNumber.Text = objAccessCard.AccessCardNumber
            txt_CardName.Text = objAccessCard.AccessCardName
            txt_Description.Text = objAccessCard.Description
            ' The caption also picks "Updated" or "Added" in the success message of
            ' btn_Save_Click, so it must stay "Update" or "Add".
            btn_Save.Text = "Update"
        Else
            btn_Save.Text = "Add"
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' A new ErrorObj each click keeps an earlier error from blocking a retry.
        Dim objError As New ErrorObj
        ' Only the card number is required; name and description may be blank.
        If Trim(txt_CardNumber.Text) = "" Then
            MessageBox.Show("Please enter the Card Number.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objAccessCard.AccessCardNumber = Trim(txt_CardNumber.Text)
        objAccessCard.AccessCardName = Trim(txt_CardName.Text)
        objAccessCard.Description = Trim(txt_Description.Text)
        ' Update or add is chosen by AccessCardId, not by the button caption.
        If objAccessCard.AccessCardId <> 0 Then
            Manage.AccessCardManagement.UpdateAccessCard(objAccessCard, objError)
        Else
            Manage.AccessCardManagement.AddAccessCard(objAccessCard, objError)
        End If
        ' On error the form stays open with the typed values kept for another try.
        If objError.Message = "" Then
            MessageBox.Show("Access Card " & If(btn_Save.Text = "Update", "Updated", "Added") & " Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Isdirty = True
            Me.Close()
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Closing without a successful save leaves Isdirty False.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
