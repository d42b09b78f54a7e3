Imports eTimeTrackLiteLibrary

''' <summary>Exports the shift schedule of a month (the employees of the schedule screen's filter) to a
''' CSV file: EmployeeCode, EmployeeName and one column per day with the shift's short name.</summary>
Public Class frmExportEmployeeShiftSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller sets the month and year before showing the form; they choose the month passed to
    ''' GetEmployeeShiftsSchedule and the default file name.
    ''' </summary>
    Public intMonth As Integer
    Public intYear As Integer
    ''' <summary>
    ''' Passed unchanged to GetEmployeeShiftsSchedule, so the export holds the same employees as the
    ''' filter the caller built.
    ''' </summary>
    Public FilterExpression As String = ""

    ''' <summary>
    ''' The whole export runs on Shown, and each exit sets DialogResult, which ends a modal showing
    ''' with OK or Cancel.
    ''' </summary>
    Private Sub frmExportEmployeeShiftSchedule_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' intMonth is padded to two digits, so month 3 gives a default name ending in "_03.csv".
        Dim Dialog As New SaveFileDialog With {.Filter = "CSV files (*.csv)|*.csv", .FileName = "ShiftSchedule_" & intYear & "_" & intMonth.ToString("00") & ".csv"}
        If Dialog.ShowDialog() <> DialogResult.OK Then
            DialogResult = DialogResult.Cancel
            Exit Sub
        End If
        Dim Schedule As DataSet = Nothing, objError As New Data.Common.ErrorObj
        Manage.EmployeeShiftManagement.GetEmployeeShiftsSchedule(Schedule, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, New Date(intYear, intMonth, 1))
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DialogResult = DialogResult.Cancel
            Exit Sub
        End If
        Dim Lines As New List(Of String)
        Dim Table As DataTable = Schedule.Tables(0)
        ' Skip(1) drops the table's first column from the header, as the row loop below does, so
        ' headers and cells stay aligned.
        Lines.Add(String.Join(",", Table.Columns.Cast(Of DataColumn).Skip(1).Select(Function(c) c.ColumnName)))
        For Each Row As DataRow In Table.Rows
            ' Commas inside values become spaces, because cells are not quoted and a comma would
            ' split one value across two columns. A DBNull cell is written as an empty field.
            Lines.Add(String.Join(",", Row.ItemArray.Skip(1).Select(Function(v) Convert.ToString(v).Replace(",", " "))))
        Next
        System.IO.File.WriteAllLines(Dialog.FileName, Lines)
        MessageBox.Show("Shift Schedule Exported Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        DialogResult = DialogResult.OK
    End Sub
End Class
