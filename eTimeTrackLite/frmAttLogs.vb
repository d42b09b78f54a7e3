' Lists attendance log rows for a date range in a grid, lets the user narrow them by employee
' code, name and attendance status, and lets them tick rows and act on the ticked ones. Every
' reload goes through PopulateDataGrid. It asks GenerateFilterExpression for a filter string kept
' in the form-level FilterExpression field, then passes that string, the date range and the login
' user's company list to the attendance query. calculateAttendance reuses the same stored filter
' when deleting logs, so it always reflects the last reload. TotalSelectedEmployee mirrors how
' many rows have Check set to 1, and each handler that changes ticks updates it.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmAttLogs

    Dim objError As New ErrorObj
    ''' <summary>
    ''' Built up by appending; PopulateDataGrid empties it before each rebuild, and
    ''' calculateAttendance reads whatever the last rebuild left.
    ''' </summary>
    Dim FilterExpression As String = ""

#Region "Form Events"

    Private Sub frmAttendanceRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns come from the designer; auto-generation is off so binding the view adds no extra
        ' columns.
        dg_EmployeeAttendeanceLogs.AutoGenerateColumns = False
        Call loadDefaults()
        ' The flag is raised only after loadDefaults, because setting the date picker and the
        ' status box there fires change events that call PopulateDataGrid; while the flag is False
        ' those calls do nothing.
        InitialgridCallFlag = True
        PopulateDataGrid()
    End Sub
    Public Sub loadDefaults()
        objError = New ErrorObj
        ' Fills the shared master settings; on an error message the remaining defaults are not
        ' applied.
        Manage.MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim MonthStartDate As Integer = Main.ObjMasterSettings.AttendanceYearStartDate


        ' Assigning the value raises ValueChanged when it differs, so dtpToDate_CloseUp also
        ' copies today into the from-date picker.
        dtp_ToDate.Value = Now()

        drp_AttStatus.SelectedItem = "All"

    End Sub
    ''' <summary>
    ''' Stays False until the Load handler sets it; PopulateDataGrid skips its whole body while it
    ''' is False.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterFlag As Boolean = False

    Public Sub PopulateDataGrid()

        If InitialgridCallFlag Then

            objError = New ErrorObj

            'Call Procedure to get the data to be popluated in the grid.
            Dim dv As New DataView
            Dim i As Integer
            ' GenerateFilterExpression and DateWiseFilterExpression append to the field rather
            ' than start fresh, so it must be emptied here or each reload would stack another copy
            ' of the conditions.
            FilterExpression = ""

            FilterExpression = GenerateFilterExpression()
            Manage.AttendenceManagement.GetEmployeeAttendenceDetails(dtp_FromDate.Value.ToString("yyyy-MM-dd"), dtp_ToDate.Value.ToString("yyyy-MM-dd"), dv, Main.objLoginUser.CompanyIdList, FilterExpression, Main.objLoginUser.AccessInvisible, objError)


            ' Replaces the stored times with display text. A value whose date part is 1900-01-01
            ' becomes an empty string, and any other keeps only hours and minutes, so an evening
            ' punch at 21:05 shows as 21:05. After this loop the columns hold text, not dates.
            For i = 0 To dv.Count - 1
                If CDate(dv(i)("Intime")).ToString("yyyy-MM-dd") = "1900-01-01" Then
                    dv(i)("Intime") = ""
                Else
                    dv(i)("Intime") = CDate(dv(i)("Intime")).ToString("HH:mm")
                End If
                If CDate(dv(i)("OutTime")).ToString("yyyy-MM-dd") = "1900-01-01" Then
                    dv(i)("OutTime") = ""
                Else
                    dv(i)("OutTime") = CDate(dv(i)("OutTime")).ToString("HH:mm")
                End If
            Next

            ' On an error the previous data source, record count and ticks stay as they were.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            'setting the grid data source to disply data.
            dg_EmployeeAttendeanceLogs.DataSource = dv
            lbl_TotalRecords.Text = "Total Records :  " & dv.Count
            ' If the box was ticked, unticking it raises CheckedChanged, which sets Check to 0 on
            ' every row of the new grid; the counter is then zeroed.
            chk_CheckAll.Checked = False
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If


    End Sub
    ''' <summary>
    ''' Count of rows whose Check cell is 1, kept in step by CellClick, chk_CheckAll,
    ''' PopulateDataGrid and btn_UpdateRemarks.
    ''' </summary>
    Dim TotalSelectedEmployee As Integer = 0
    Private Sub dg_EmployeeAttendeanceLogs_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeeAttendeanceLogs.CellClick
        Try

            If e.ColumnIndex = dg_EmployeeAttendeanceLogs.Columns("Check").Index() Then
                ' A cell that is still empty compares equal to 0, so the first click ticks it. A
                ' click on the header row gives row index -1, which throws; the Catch ignores it
                ' and leaves the counter unchanged.
                If dg_EmployeeAttendeanceLogs.Rows(e.RowIndex).Cells("Check").Value = 0 Then
                    dg_EmployeeAttendeanceLogs.Rows(e.RowIndex).Cells("Check").Value = 1
                    TotalSelectedEmployee += 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                Else

                    dg_EmployeeAttendeanceLogs.Rows(e.RowIndex).Cells("Check").Value = 0
                    TotalSelectedEmployee -= 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                End If
            End If


        Catch Ex As Exception
        End Try
    End Sub


    Private Sub dg_EmployeeAttendeanceRegister_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeAttendeanceLogs.ColumnHeaderMouseClick
        Dim ColName As String = dg_EmployeeAttendeanceLogs.Columns(e.ColumnIndex).Name
        ' Clicking the employee code header reloads the grid, which also drops all ticks.
        If ColName = "EmployeeCode" Then
            PopulateDataGrid()
        End If

    End Sub
    ''' <summary>
    ''' Each condition ends with " and " so the next can follow, and the closing AttendanceLogId
    ''' &gt;0 term ends the chain. Quotes in typed text are doubled, so code A'1 with exact match
    ''' off gives EmployeeCode Like '%A''1%'.
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        'generate filterexpression on the basis of search criteria...

        DateWiseFilterExpression()
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
            End If
        Else
            ' The exact match trims the typed code, while the Like conditions use the text as
            ' typed.
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Replace(Trim(txt_EmployeeCode.Text), "'", "''") & "' and "
            End If

        End If
        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If

        ' Each known status adds one condition; any other item adds nothing.
        If drp_AttStatus.SelectedItem IsNot Nothing AndAlso drp_AttStatus.SelectedItem <> "All" Then


            If drp_AttStatus.SelectedItem.ToString() = "Present" Then
                FilterExpression = FilterExpression & "Present > 0 and "

            ElseIf drp_AttStatus.SelectedItem.ToString() = "Absent" Then
                FilterExpression = FilterExpression & "Absent > 0 and "

            ElseIf drp_AttStatus.SelectedItem.ToString() = "Late Coming" Then
                FilterExpression = FilterExpression & "LateBy > 0 and "

            ElseIf drp_AttStatus.SelectedItem.ToString() = "Early Going" Then
                FilterExpression = FilterExpression & "EarlyBy > 0 and "

            ElseIf drp_AttStatus.SelectedItem.ToString() = "On Leave" Then
                FilterExpression = FilterExpression & "IsOnLeave=-1 and "

            ElseIf drp_AttStatus.SelectedItem.ToString() = "On OutDoor Duty" Then
                FilterExpression = FilterExpression & "( IsOnSpecialOff=-1 and SpecialOffType='OD')  and "

            ElseIf drp_AttStatus.SelectedItem.ToString() = "Short Worked" Then
                FilterExpression = FilterExpression & "ShiftDuration > Duration  and Duration>0 and "

            ElseIf drp_AttStatus.SelectedItem.ToString() = "Extra Worked" Then

                ' This branch ends in "and" without a trailing space; the leading space of the
                ' closing term keeps the expression well formed.
                FilterExpression = FilterExpression & "(ShiftDuration < Duration or OverTime>0) and"

            ElseIf drp_AttStatus.SelectedItem.ToString() = "Missed Out Punch" Then
                FilterExpression = FilterExpression & "MissedOutPunch=-1 and "
            End If

        End If
        FilterExpression = FilterExpression & " AttendanceLogId >0 "

        Return FilterExpression
    End Function
    ''' <summary>
    ''' Both bounds are inclusive and written as #yyyy-MM-dd# date literals. These are the first
    ''' conditions added, so the field must be empty when this runs.
    ''' </summary>
    Private Sub DateWiseFilterExpression()
        FilterExpression = FilterExpression & " AttendanceDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " AttendanceDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# and "

    End Sub

    Private Sub dtpFromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_FromDate.CloseUp
        Dim cdtFromDate As DateTime = CDate(dtp_FromDate.Text)
        ' Comparing yyyy-MM-dd strings orders them as dates because every part is zero padded, so
        ' month 05 sorts before month 11.
        If cdtFromDate.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Setting dtp_ToDate.Value below can raise ValueChanged, which runs dtpToDate_CloseUp;
            ' that handler copies the to-date into the from-date and reloads before this handler
            ' reloads.
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDataGrid()
            Return
        End If

        PopulateDataGrid()
    End Sub

    ' Mono's date picker raises no CloseUp, so a changed date reloads the grid as well.
    Private Sub dtpToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_ToDate.CloseUp, dtp_ToDate.ValueChanged
        Dim dtpTodate As DateTime = dtp_ToDate.Value
        ' Only the date parts are compared, so any time today passes and any later day is
        ' rejected.
        If CDate(dtpTodate.ToString("yyyy-MM-dd")) > CDate(Now.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("Attendance Date should Be less than Today's Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Narrows the view to the single chosen day; assigning the from-date re-enters no handler,
        ' as that picker only handles CloseUp.
        dtp_FromDate.Value = dtp_ToDate.Value
        PopulateDataGrid()
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click

        PopulateDataGrid()
    End Sub

    Private Sub drp_AttStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_AttStatus.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub chk_CheckAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_CheckAll.CheckedChanged
        ' With no rows neither loop runs and the counter becomes 0.
        If chk_CheckAll.Checked = True Then
            Dim Counter As Integer = 0
            While Not dg_EmployeeAttendeanceLogs.Rows.Count = Counter
                dg_EmployeeAttendeanceLogs.Rows(Counter).Cells("Check").Value = 1
                Counter += 1
            End While
            TotalSelectedEmployee = dg_EmployeeAttendeanceLogs.Rows.Count
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

        Else
            Dim Counter As Integer = 0
            While Not dg_EmployeeAttendeanceLogs.Rows.Count = Counter
                dg_EmployeeAttendeanceLogs.Rows(Counter).Cells("Check").Value = 0
                Counter += 1
            End While
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If
    End Sub
    ''' <summary>
    ''' Deletes the existing logs matched by the current filter for the given employees, then
    ''' recalculates each of them for FromDate to Todate and reloads the grid.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As Date, ByVal Todate As Date, ByVal arrEmployees As ArrayList)

        If arrEmployees.Count <= 0 Then
            MessageBox.Show("Please select record to calculate attendance", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim objRetAttDs As DataSet = Nothing

        Dim i As Integer = 0
        Dim objCommonError As New ErrorObj
        Dim Data As String = ""


        ' FilterExpression is whatever the last PopulateDataGrid built, so the on-screen filters,
        ' narrowed to the selected employees, decide which logs are deleted before recalculation.
        Dim EmployeeIdFilter As String = ""
        For Each EmpId As Object In arrEmployees
            If EmployeeIdFilter <> "" Then EmployeeIdFilter &= ","
            ' Ids 3 and 7 give "3,7", which is appended as " and EmployeeId in (3,7) ".
            EmployeeIdFilter &= CInt(EmpId).ToString()
        Next
        Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression & " and EmployeeId in (" & EmployeeIdFilter & ") ", FromDate, Todate, objCommonError)

        If objCommonError.Message <> "" Then
            MessageBox.Show("Error: " & objCommonError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' An employee whose calculation returns a message is reported, and the rest of the
        ' list is still recalculated.
        While i < arrEmployees.Count

            Data = ""

            Data = Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(arrEmployees(i)), FromDate, Todate, objRetAttDs, " EmployeeId>0 ", True, False)

            If Data <> "" Then
                MessageBox.Show("Error: " & Data)
            End If

            i = i + 1
        End While

        ' ArrayList is a reference type, so this also empties the list the caller passed in.
        arrEmployees.Clear()
        PopulateDataGrid()

    End Sub

    ''' <summary>
    ''' Row positions ticked before the remarks dialog opens, used to tick the same positions again
    ''' after the reload.
    ''' </summary>
    Dim SelectcellsrowIndex As New ArrayList
    Dim SelectcellsColumnIndex As New ArrayList

    Private Sub btn_UpdateRemarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UpdateRemarks.Click
        Dim Counter As Integer = 0
        Dim ErrObj As New ErrorObj
        SelectcellsrowIndex = New ArrayList
        Dim arrAttLogId As New ArrayList

        Dim AttLogId As Integer = 0
        While Not dg_EmployeeAttendeanceLogs.Rows.Count = Counter
            If dg_EmployeeAttendeanceLogs.Rows(Counter).Cells("Check").Value = 1 Then
                AttLogId = dg_EmployeeAttendeanceLogs.Rows(Counter).Cells("Id").Value
                ' A ticked row with Id 0 is still remembered for re-ticking but is not sent for
                ' update.
                If AttLogId <> 0 Then
                    arrAttLogId.Add(AttLogId)
                End If
                SelectcellsrowIndex.Add(Counter)
            End If

            Counter += 1
        End While
        If arrAttLogId.Count <= 0 Then
            MessageBox.Show("Please select record to update remark", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If


        Dim objfrmUpdate As New frmUpdateAttRemarks
        objfrmUpdate.Owner = Me
        objfrmUpdate.arrAttendenceLogId = arrAttLogId
        objfrmUpdate.ShowDialog()
        If objfrmUpdate.IsDirty Then
            arrAttLogId.Clear()
            ' PopulateDataGrid clears all ticks, so they are restored by row position; this
            ' matches the earlier rows only while the reloaded order is the same.
            PopulateDataGrid()

            Counter = 0
            ' TotalSelectedEmployee is set back to the number of restored ticks.
            dg_EmployeeAttendeanceLogs.ClearSelection()
            While Not SelectcellsrowIndex.Count = Counter
                dg_EmployeeAttendeanceLogs.Rows(SelectcellsrowIndex(Counter)).Cells("Check").Value = 1
                Counter += 1
            End While
            TotalSelectedEmployee = SelectcellsrowIndex.Count
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

        End If

    End Sub

    Private Sub btn_AddManualPunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AddManualPunch.Click

        Dim LSelectedEmployeeId As New ArrayList
        Dim i As Integer = 0
        While Not dg_EmployeeAttendeanceLogs.Rows.Count = i
            ' The list holds one entry per ticked row, so an employee ticked on several rows
            ' appears that many times.
            If dg_EmployeeAttendeanceLogs.Rows(i).Cells("Check").Value = 1 Then
                LSelectedEmployeeId.Add(dg_EmployeeAttendeanceLogs.Rows(i).Cells("EmployeeId").Value)
            End If
            i += 1
        End While

        Dim frm As New frmAddManualEntry
        ' The dialog opens on the to-date with the out direction, and a saved entry triggers
        ' recalculation of that one day only.
        frm.dtp_LogDate.Value = dtp_ToDate.Value
        frm.EmployeeList = LSelectedEmployeeId
        frm.Direction = "out"
        frm.Owner = Me
        frm.ShowDialog()
        If frm.IsDirty Then
            calculateAttendance(dtp_ToDate.Value, dtp_ToDate.Value, LSelectedEmployeeId)
            ' Resetting the status raises SelectedIndexChanged and reloads the grid again when it
            ' was not already All.
            drp_AttStatus.SelectedItem = "All"
            chk_CheckAll.Checked = False
        End If
    End Sub

    Private Sub btn_recalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_recalculate.Click


        Dim LSelectedEmployeeId As New ArrayList
        Dim i As Integer = 0
        While Not dg_EmployeeAttendeanceLogs.Rows.Count = i
            If dg_EmployeeAttendeanceLogs.Rows(i).Cells("Check").Value = 1 Then
                LSelectedEmployeeId.Add(dg_EmployeeAttendeanceLogs.Rows(i).Cells("EmployeeId").Value)
            End If
            i += 1
        End While

        ' Only the to-date day is recalculated, whatever the from-date; with nothing ticked
        ' calculateAttendance shows its message and returns.
        calculateAttendance(dtp_ToDate.Value, dtp_ToDate.Value, LSelectedEmployeeId)
        ' Unticking the header box raises CheckedChanged, which clears Check on every row of the
        ' reloaded grid and zeroes the counter.
        chk_CheckAll.Checked = False

    End Sub

#End Region


End Class
