' Dialog that lets the user choose one shift of type "Shift" and hands its id back to the caller.
' OK stores the selected id in ShiftId and returns DialogResult.OK; Cancel returns
' DialogResult.Cancel and leaves ShiftId untouched. The dropdown is filled on load from the
' shift-name list.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Manage
Public Class frmAssignShiftSchedule
    Public AssignShiftCalendarId As Integer = 0
    Public AssignEmployeeId As Integer = 0
    Public Fromdate As New ArrayList
    Public ToDate As New ArrayList
    Public Datestr As String
    Public Fromdate1 As String
    Public Todate1 As String
    Public TotalDatelist As String
    ''' <summary>
    ''' Set only by OK_Button_Click; the caller should read it after ShowDialog returns OK.
    ''' </summary>
    Public ShiftId As Integer
    Private Sub frmAssignShiftSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShift()
        Me.WindowState = FormWindowState.Normal
    End Sub
    Sub LoadShift()
        Dim ColshiftType As New ArrayList
        Dim objErr As New Common.ErrorObj
        Dim ShiftType As String = "Shift"
        Manage.ShiftManagement.GetShiftNamesListByShiftType(ShiftType, ColshiftType, objErr)

        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message,
                            "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            ' If the list is empty the dropdown stays unbound, so SelectedValue is Nothing and
            ' CInt gives 0.
            If ColshiftType.Count > 0 Then
                drp_Shift.DataSource = ColshiftType
                drp_Shift.ValueMember = "Id"
                drp_Shift.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Reads the "Id" member of the selected list item, as set by ValueMember in LoadShift.
        ShiftId = CInt(drp_Shift.SelectedValue)
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
