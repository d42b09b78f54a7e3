''' <summary>
''' Form that saves an actual leave count for a given year, either for one employee and leave type
''' or for a batch. Its public fields are read only when Update is clicked, so they must be set
''' before then. A nonzero EmployeeId selects the single-record update, and zero uses the paired
''' lists arrEmployeeId and arrLeaveTypeId. The form closes only after a successful save.
''' </summary>
Public Class frmEmployeeLeaveDetails

    Public EmployeeId As Integer
    Public Year As String
    Public LeaveTypeId As Integer
    Public arrEmployeeId As New ArrayList
    Public arrLeaveTypeId As New ArrayList

    Private AscDssc As String = " Asc"

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' This check guards both CDbl calls below, which would throw on text such as "abc".
        If Not IsNumeric(txt_actualleave.Text) Then
            MessageBox.Show("Please enter actual leave as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If EmployeeId <> 0 Then
            eTimeTrackLiteLibrary.Manage.EmployeeLeaveManagement.UpdateActualLeavesByEmployeeIdAndYear(EmployeeId, LeaveTypeId, Year, CDbl(txt_actualleave.Text), objErr)
        Else
            eTimeTrackLiteLibrary.Manage.EmployeeLeaveManagement.UpdateActualLeavesByEmployeeIdAndYear(arrEmployeeId, arrLeaveTypeId, Year, CDbl(txt_actualleave.Text), objErr)
        End If

        ' An empty message counts as success, so the form stays open while an error is shown.
        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Actual Leaves Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

End Class
