Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common

''' <summary>Imports a month's shift schedule from a CSV file as frmExportEmployeeShiftSchedule writes it:
''' each employee of the schedule screen's filter found by EmployeeCode gets, for each day column, the
''' shift of that short name (an empty cell clears the day).</summary>
Public Class frmImportEmployeeShiftSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These have the same meaning as on the export form, and must match the month of the file
    ''' being read.
    ''' </summary>
    Public intMonth As Integer
    Public intYear As Integer
    Public FilterExpression As String = ""

    Private Sub frmImportEmployeeShiftSchedule_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim Dialog As New OpenFileDialog With {.Filter = "CSV files (*.csv)|*.csv"}
        ' Cancel is set first, so every Exit Sub below leaves the dialog cancelled. Only a
        ' finished import changes it to OK.
        DialogResult = DialogResult.Cancel
        If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Schedule As DataSet = Nothing, objError As New ErrorObj
        ' This call and the shift-list call share objError, so the one check below covers both.
        Manage.EmployeeShiftManagement.GetEmployeeShiftsSchedule(Schedule, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, New Date(intYear, intMonth, 1))
        Dim Shifts As New ArrayList
        Manage.ShiftManagement.GetShiftNamesListByShiftType("Shift", Shifts, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Lines() As String = System.IO.File.ReadAllLines(Dialog.FileName)
        ' Column 0 holds EmployeeCode and column 1 the name, as the export writes them, so the day
        ' loop below starts at column 2.
        Dim Header() As String = Lines(0).Split(","c)
        For Each Line As String In Lines.Skip(1)
            Dim Cells() As String = Line.Split(","c)
            ' Codes are quoted with doubled apostrophes. A code missing from the filtered schedule
            ' skips the whole line.
            Dim Employee() As DataRow = Schedule.Tables(0).Select("EmployeeCode='" & Cells(0).Replace("'", "''") & "'")
            If Employee.Length = 0 Then Continue For
            ' The loop stops at the shorter of the row and the header, so a short row leaves its
            ' remaining days untouched.
            For Col As Integer = 2 To Math.Min(Cells.Length, Header.Length) - 1
                ' Val reads the leading number of the header text. A non-numeric header gives 0
                ' and is skipped. Day 31 in a 30-day month fails the range check and is skipped
                ' too.
                Dim Day As Integer = CInt(Val(Header(Col)))
                If Day < 1 OrElse Day > Date.DaysInMonth(intYear, intMonth) Then Continue For
                ' The schedule key is the EmployeeId, an apostrophe, then the date as yyyy-MM-dd.
                ' Employee 12 on day 5 gives 12' followed by that date ending in -05.
                Dim Cell As New ArrayList From {Employee(0)("EmployeeId") & "'" & New Date(intYear, intMonth, Day).ToString("yyyy-MM-dd")}
                ' Names are compared exactly after trimming. An empty cell or an unknown name
                ' finds no shift and clears the day.
                Dim Shift As RecordList = Shifts.Cast(Of RecordList).FirstOrDefault(Function(s) s.Name = Cells(Col).Trim())
                If Shift Is Nothing Then
                    Manage.EmployeeShiftManagement.DeleteEmployeeShiftScheduleShifts(0, Cell, objError)
                Else
                    Manage.EmployeeShiftManagement.AddEmployeeShiftScheduleShifts(Shift.Id, Cell, objError)
                End If
            Next
        Next
        ' objError is not read inside the loops, so this message appears once every line has been
        ' processed.
        MessageBox.Show("Shift Schedule Imported Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        DialogResult = DialogResult.OK
    End Sub
End Class
