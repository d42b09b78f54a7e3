''' <summary>
''' Lets the user pick a shift from a drop-down and hands the choice back through the public
''' SelectedShift field. On load, names of type "Shift" are fetched from the library, an extra
''' "None" entry with Id 0 is appended, and the list is bound by Id and Name. Save copies the
''' displayed text, not the Id, then closes.
''' </summary>
Public Class frmSelectShift
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Public SelectedShift As String

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub frmSelectShift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShift()
    End Sub
    Private Sub LoadShift()
        Dim shiftList As New ArrayList
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim type As String = "Shift"
        eTimeTrackLiteLibrary.Manage.ShiftManagement.GetShiftNamesListByShiftType(type, shiftList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' With no shifts found the drop-down stays unbound, so not even "None" is offered.
            If shiftList.Count > 0 Then
                Dim SelectData As New eTimeTrackLiteLibrary.Data.Common.RecordList()
                SelectData.Id = 0
                SelectData.Name = "None"
                shiftList.Add(SelectData)
                drp_Shift.DataSource = shiftList
                drp_Shift.ValueMember = "Id"
                drp_Shift.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Closing via btn_Close leaves SelectedShift unset, which lets a caller tell a cancel from
        ' a choice.
        SelectedShift = drp_Shift.Text
        Me.Close()
    End Sub
End Class
