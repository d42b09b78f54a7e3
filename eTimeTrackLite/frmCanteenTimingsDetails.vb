' Edits one canteen timing record. Load fills the default-item drop-down and, when the caller has
' set a nonzero CanteenTimingId, switches the button to Update and reads the stored record into
' the fields. Saving copies the fields into the same shared objCanteenTiming and adds or updates
' it, treating a nonempty ErrorObj Message as failure.
Imports eTimeTrackLiteLibrary

Public Class frmCanteenTimingsDetails

    ''' <summary>
    ''' The caller sets this before showing the form; a CanteenTimingId of 0 means a new record, and
    ''' any other value means edit mode.
    ''' </summary>
    Public objCanteenTiming As New Data.Master.CanteenTiming
    ''' <summary>
    ''' Becomes True only after a successful add or update, so the caller can check it after the
    ''' form closes.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmCompanyDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Items are bound first so that LoadDetails can set SelectedValue against a bound list
        ' with ValueMember already set.
        Call LoadItems()
        If objCanteenTiming.CanteenTimingId <> 0 Then
            btn_Add.Text = "Update"
            LoadDetails()
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click

        Dim objError As New Data.Common.ErrorObj
        objCanteenTiming.CanteenTimingName = txt_CanteenTimingName.Text
        objCanteenTiming.CanteenTimingCode = Txt_timingCode.Text
        ' Because ValueMember is Id, this is the chosen item's Id.
        objCanteenTiming.DefaultItem = drp_defaultItem.SelectedValue
        objCanteenTiming.BeginTime = msktxt_BeginTime.Text
        objCanteenTiming.EndTime = msktxt_EndTime.Text

        If objCanteenTiming.CanteenTimingId = 0 Then

            'Create
            Manage.CanteenTimingManagement.AddCanteenTiming(objCanteenTiming, objError)
            ' On failure the form stays open with the entered values so the user can correct them.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Canteen Timing Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else

            'Update
            Manage.CanteenTimingManagement.UpdateCanteenTiming(objCanteenTiming, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Canteen Timing updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' Runs after either branch, including after an error message.
        Main.LastAddedId = objCanteenTiming.CanteenTimingId

        Exit Sub

    End Sub
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub LoadDetails()
        Dim objLastId As Integer
        Dim objError As New Data.Common.ErrorObj
        ' Reads by the Id already in objCanteenTiming and fills that same object, which the lines
        ' below copy into the controls.
        Manage.CanteenTimingManagement.GetCanteenTimingDetailsById(objCanteenTiming, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The record could not be read, so it must not be saved from this form.
            btn_Add.Enabled = False
            Exit Sub
        End If
        txt_CanteenTimingName.Text = objCanteenTiming.CanteenTimingName
        Txt_timingCode.Text = objCanteenTiming.CanteenTimingCode
        objLastId = objCanteenTiming.DefaultItem
        drp_defaultItem.SelectedValue = objLastId
        msktxt_BeginTime.Text = objCanteenTiming.BeginTime
        msktxt_EndTime.Text = objCanteenTiming.EndTime
    End Sub
    Private Sub LoadItems()
        Dim errObj As Object = New Data.Common.ErrorObj
        Dim CanteenItemArray As ArrayList = New ArrayList

        Manage.CanteenItemManagement.GetCanteenItemNamesList(CanteenItemArray, errObj)
        If (errObj.Message <> "") Then
            MessageBox.Show(errObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' With an empty list the drop-down stays unbound.
            If CanteenItemArray.Count > 0 Then
                drp_defaultItem.DataSource = CanteenItemArray
                drp_defaultItem.ValueMember = "Id"
                drp_defaultItem.DisplayMember = "Name"
            End If
        End If
    End Sub

End Class
