Imports eTimeTrackLiteLibrary

''' <summary>Schedules a shift calendar: the days chosen on the calendar get the shift picked in
''' frmAssignShift; the list shows the calendar's days of the month shown.</summary>
Public Class frmShiftCalendarShedular
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller sets this before showing the form; it is handed unchanged to frmAssignShift as
    ''' AssignShiftCalendarId on each Assign click.
    ''' </summary>
    Public ShiftCalendarId As Integer
    ''' <summary>
    ''' This is read only in Load, so it must be set before the form is shown; with the default ""
    ''' the title ends in " - ".
    ''' </summary>
    Public ShiftCalendarShortName As String = ""
    ''' <summary>
    ''' MaxSelectionCount caps a selection at 31 days, so at most 31 dates reach frmAssignShift.
    ''' </summary>
    Private WithEvents Calendar As New MonthCalendar With {.MaxSelectionCount = 31, .Location = New Point(10, 10)}
    Private WithEvents btn_Assign As New Button With {.Text = "Assign Shift", .Location = New Point(10, 190), .Width = 100}
    Private WithEvents btn_Close As New Button With {.Text = "Close", .Location = New Point(120, 190), .Width = 80}

    Public Sub New()
        Text = "Shift Calendar Scheduler"
        ClientSize = New Size(260, 225)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {Calendar, btn_Assign, btn_Close})
    End Sub

    Private Sub frmShiftCalendarShedular_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Text = "Shift Calendar Scheduler - " & ShiftCalendarShortName
    End Sub

    ''' <summary>
    ''' Each day from SelectionStart to SelectionEnd, both included, is sent to frmAssignShift. A
    ''' single click sends one date, and a three-day drag sends three comma-separated yyyy-MM-dd
    ''' strings.
    ''' </summary>
    Private Sub btn_Assign_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Assign.Click
        Dim Dates As New List(Of String)
        ' Taking .Date drops any time part, so the loop compares whole days.
        Dim Day As Date = Calendar.SelectionStart.Date
        While Day <= Calendar.SelectionEnd.Date
            Dates.Add(Day.ToString("yyyy-MM-dd"))
            Day = Day.AddDays(1)
        End While
        Dim frm As New frmAssignShift
        frm.AssignShiftCalendarId = ShiftCalendarId
        frm.TotalDatelist = String.Join(",", Dates)
        ' ShowDialog blocks until frmAssignShift closes, and the scheduler reads nothing back from
        ' it.
        frm.ShowDialog()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Close()
    End Sub
End Class
