Imports eTimeTrackLiteLibrary
Public Class frmShiftCalendarDetails

    ''' <summary>
    ''' The caller sets ShiftCalendarId before showing the form. Zero means add mode, and any other
    ''' value means update mode. This dialog writes its edits back into this same object.
    ''' </summary>
    Public ObjShiftCalendar As New Data.Master.ShiftCalendar

    ''' <summary>
    ''' Becomes True only after a successful add or update, so the caller can tell whether a save
    ''' happened before the dialog closed.
    ''' </summary>
    Public IsDirty As Boolean = False

    ''' <summary>
    ''' Event Called When Form is Loaded.
    ''' It Checks is There Shift Calendar Id Is set in Object. If There is Load The Existing Data
    ''' </summary>
    ''' <param name="sender">Refernce of Sender Object</param>
    ''' <param name="e">Event Argument</param>
    Private Sub frmShiftCalendarDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ObjShiftCalendar.ShiftCalendarId <> 0 Then
            btn_Add.Text = "Update"
            LoadDetails()
        End If
    End Sub

    ''' <summary>
    ''' Event Called When "Add" Button is Clicked.
    ''' Add - If Shift Calendar Id is equals to Zero
    ''' Update - If Shift Calendar Id is equals to Non-Zero
    ''' </summary>
    ''' <param name="sender">Reference of Sender Object</param>
    ''' <param name="e">Event Argument</param>
    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        Dim Err As New Data.Common.ErrorObj
        ObjShiftCalendar.ShiftCalendarFullName = Trim(txt_ShiftCalendarFullName.Text)
        ObjShiftCalendar.ShiftCalendarShortName = Trim(txt_ShiftCalendarShortName.Text)
        ' Every save from this dialog uses this fixed type.
        ObjShiftCalendar.ShiftType = "ShiftCalendar"
        If ObjShiftCalendar.ShiftCalendarId = 0 Then
            Manage.ShiftCalendarManagement.AddShiftCalendar(ObjShiftCalendar, Err)
            ' An empty Err.Message means the save succeeded. On error the dialog stays open with
            ' the typed names kept, so the user can correct them and press the button again.
            If Err.Message <> "" Then
                MessageBox.Show(Err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Calendar Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                ' Read after the add call, so it takes whatever id that call left on the object.
                Main.LastAddedId = ObjShiftCalendar.ShiftCalendarId
                Me.Close()
            End If
        Else
            Manage.ShiftCalendarManagement.UpdateShiftCalendar(ObjShiftCalendar, Err)
            If Err.Message <> "" Then
                MessageBox.Show(Err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Calendar Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = ObjShiftCalendar.ShiftCalendarId
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Event Called When "Close" Button is Clicked. It close this form
    ''' </summary>
    ''' <param name="sender">Reference of Sender Object</param>
    ''' <param name="e">Event Argument</param>
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Private Function To Load Details If ID is Non-Zero
    ''' </summary>
    Private Sub LoadDetails()
        Dim err As New Data.Common.ErrorObj
        Manage.ShiftCalendarManagement.GetShiftCalendarDetailsById(ObjShiftCalendar, err)
        If err.Message <> "" Then
            MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Add.Enabled = False
            Exit Sub
        End If
        txt_ShiftCalendarFullName.Text = ObjShiftCalendar.ShiftCalendarFullName
        txt_ShiftCalendarShortName.Text = ObjShiftCalendar.ShiftCalendarShortName
    End Sub
End Class
