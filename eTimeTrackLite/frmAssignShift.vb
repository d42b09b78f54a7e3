' Lets the user pick one shift of type "Shift" from a dropdown and, on Assign, saves that choice
' in one of two ways before closing. The caller sets the public fields first: a nonzero
' AssignShiftCalendarId adds the shift to that shift calendar using TotalDatelist, otherwise one
' employee shift record is added for AssignEmployeeId per date range in Fromdate/ToDate. Errors
' come back through a shared ErrorObj whose non-empty Message means failure.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Manage
Public Class frmAssignShift
    ''' <summary>
    ''' Nonzero selects the calendar path in btn_Assign_Click; zero selects the per-employee path.
    ''' </summary>
    Public AssignShiftCalendarId As Integer = 0
    Public AssignEmployeeId As Integer = 0
    ''' <summary>
    ''' Paired with ToDate by index: element i of each forms one range, and ToDate(i) is read for
    ''' every index of Fromdate.
    ''' </summary>
    Public Fromdate As New ArrayList
    Public ToDate As New ArrayList
    Public Datestr As String
    Public Fromdate1 As String
    Public Todate1 As String
    ''' <summary>
    ''' Passed unchanged as the calendar's date list, on the calendar path only.
    ''' </summary>
    Public TotalDatelist As String
    Private Sub frm_AssignShift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShift()
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btn_Assign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Assign.Click

        Dim ErrObj As New Common.ErrorObj
        Dim ErrMsg As Integer = 0


        If AssignShiftCalendarId <> 0 Then
            Dim objshiftCalendar As New Master.ShiftCalendar
            objshiftCalendar.ShiftId = CInt(drp_Shift.SelectedValue)
            objshiftCalendar.ShiftCalendarId = AssignShiftCalendarId
            objshiftCalendar.ShiftCalendarFullName = drp_Shift.Text
            objshiftCalendar.Shiftdatelist = TotalDatelist
            Manage.ShiftCalendarManagement.AddShiftCalendarShifts(objshiftCalendar, ErrObj)
            If ErrObj.Message <> "" Then
                MessageBox.Show(ErrObj.Message,
                                "Error",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("ShiftCalendar Shift Added Successfully",
                                "Success",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Else
            ' The same ErrObj is reused, so the first failure ends the loop and earlier ranges
            ' stay saved; with three ranges where the second fails, the first is kept and the
            ' third is never attempted.
            For i As Integer = 0 To Fromdate.Count - 1

                Dim objEmpShift As New Master.EmployeeShift
                objEmpShift.FromDate = CDate(Fromdate(i))
                objEmpShift.ToDate = CDate(ToDate(i))
                objEmpShift.ShiftId = CInt(drp_Shift.SelectedValue)
                objEmpShift.ShiftType = "Shift"
                objEmpShift.EmployeeList = New ArrayList
                ' Each record carries a fresh list holding only this one employee.
                objEmpShift.EmployeeList.Add(AssignEmployeeId)
                objEmpShift.LastModifiedBy = Main.objLoginUser.Login
                Manage.EmployeeShiftManagement.AddEmployeeShift(objEmpShift, ErrObj)
                If ErrObj.Message <> "" Then
                    Exit For
                End If

            Next
            If ErrObj.Message <> "" Then
                MessageBox.Show(ErrObj.Message,
                        "Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else

                MessageBox.Show("Employee Shift Added Successfully",
                    "Success",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        ' Reached on success and on error alike, so the form always closes after one attempt.
        Me.Close()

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
            ' With no shifts the dropdown stays unbound, and SelectedValue is Nothing, which CInt
            ' turns into 0 in the click handler.
            If ColshiftType.Count > 0 Then
                drp_Shift.DataSource = ColshiftType
                drp_Shift.ValueMember = "Id"
                drp_Shift.DisplayMember = "Name"
            End If
        End If
    End Sub
End Class
