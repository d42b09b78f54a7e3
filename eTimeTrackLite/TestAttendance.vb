' Recalculates attendance for every employee id the library returns over the chosen date range,
' then shows how many employees were processed and the elapsed seconds. Application.DoEvents
' between employees lets Timer1 ticks refresh the same labels from the shared fields i and dt
' while the loop runs.
Imports eTimeTrackLiteLibrary.Manage
Public Class TestAttendance
    Private i As Integer = 0
    Private dt As Date
    Private Sub btn_Generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Generate.Click
        btn_Generate.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
        dt = Now
        Dim ErrStr As String
        Dim EmpList As ArrayList
        Dim Ds As DataSet
        EmployeeManagement.GetEmployeeIdList(EmpList, " 1 ", " EmployeeId > 0 ", " asc")
        i = 0
        While i < EmpList.Count
            ErrStr = ""
            ErrStr = CalculateAttendenceManagement.CalculateEmployeeAttendance(EmpList(i), dtp_FromDate.Value, dtp_ToDate.Value, Ds, " EmployeeId > 0 ", chk_Recalculate.Checked, False)
            ' The first error stops the loop, which leaves i at the number of employees finished.
            If ErrStr <> "" Then
                MessageBox.Show("Error: " & ErrStr)
                Exit While
            End If
            Application.DoEvents()
            i += 1
        End While
        Timer1.Stop()
        btn_Generate.Enabled = True
        lbl_i.Text = i
        lbl_Time.Text = DateDiff(DateInterval.Second, dt, Now)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows i + 1, the employee in progress, because i counts only the completed ones.
        lbl_i.Text = i + 1
        lbl_Time.Text = DateDiff(DateInterval.Second, dt, Now)
    End Sub
End Class
