' Recalculates attendance for the logged-in user's employees over a date range and mails each
' flagged employee an HTML notice for each day, either for absence or for late coming and early
' going. SendNotificationEmployee drives the whole path: it loads the employee, company and
' department lists, deletes and recalculates attendance logs, reads back the flagged rows, then
' walks the range one day at a time, building and sending one mail per row. Two link handlers open
' a date picker seeded with the chosen hour and minute, then save settings. Two dropdown handlers
' keep the second and third attendance-log times later than the times before them.
Imports eTimeTrackLiteLibrary.DatabaseLayer
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Transaction
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports System.IO.Ports
Imports eTimeTrackLiteLibrary.Actions.Login


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates attendance from Fromdate through today, then mails each employee a notice per
    ''' flagged day. IsAbsent picks absence notices; otherwise late-coming or early-going notices.
    ''' Returns False when a step stopped on an error or a notice could not be built or sent.
    ''' </summary>
    Private Function SendNotificationEmployee(ByVal IsAbsent As Boolean, ByVal Fromdate As String) As Boolean
        Dim FromDt As Date
        Dim ToDt As Date
        Dim FromDtString As String
        Dim ToDtString As String
        FromDtString = DateAdd(DateInterval.Day, -1, Now).ToString("yyyy-MM-dd")
        ' ToDtString starts as today's date with no time part. It is the end of the log deletion
        ' and recalculation below, and is reassigned for each mode before the flagged rows are
        ' read.
        ToDtString = Now.ToString("yyyy-MM-dd")
        Dim EmployeeIdList As New ArrayList
        ' Fills EmployeeIdList with the ids of employees in the user's companies whose id is above
        ' zero, in ascending order. Each id is recalculated in turn in the loop below.
        EmployeeManagement.GetEmployeeIdList(EmployeeIdList, objLoginUser.CompanyIdList, "EmployeeId>0", " asc")
        Dim err As New ErrorObj
        Dim count As Integer = 0
        Dim ArrDeptHeadEmailList As New ArrayList
        Dim CompanyNameList As New ArrayList
        ' The same err object goes to these two lookups and to the log deletion. Its Message is
        ' first checked after the deletion.
        CompanyManagement.GetCompanyNamesList(CompanyNameList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, err)
        Dim DepartmentNameList As New ArrayList
        DepartmentManagement.GetDepartmentNamesList(DepartmentNameList, err)

        Dim i As Integer = 0
        Dim i2 As Integer = 0
        ' Builds one DepartmentHeadEmailList for each company-department pair, ordered by company
        ' first. For example, 2 companies and 3 departments give 6 entries, each starting with an
        ' empty Emails string.
        While CompanyNameList.Count > i
            i2 = 0
            While DepartmentNameList.Count > i2
                Dim DeptHeadEmailList As New DepartmentHeadEmailList
                DeptHeadEmailList.CompanyId = CType(CompanyNameList(i), RecordList).Id
                DeptHeadEmailList.DepartmentId = CType(DepartmentNameList(i2), RecordList).Id
                DeptHeadEmailList.Emails = ""
                ArrDeptHeadEmailList.Add(DeptHeadEmailList)
                i2 = i2 + 1
            End While
            i = i + 1
        End While
        Dim Ds As DataSet = Nothing

        ' The filter built from the company and department lists limits which attendance logs the
        ' deletion below removes.
        Dim FilterExpression As String = GenerateFilterExpression(CompanyNameList, DepartmentNameList)
        ' Absences are reported from the day before Fromdate, the last run's day, which was not
        ' over at that run, so that day is recalculated too.
        If IsAbsent Then Fromdate = DateAdd(DateInterval.Day, -1, CDate(Fromdate)).ToString("yyyy-MM-dd")
        ' Logs from Fromdate through today are removed before each employee's attendance is
        ' recalculated over the same range in the loop below. Fromdate has already been moved back
        ' a day in absent mode.
        CalculateAttendenceManagement.DeleteAttendanceLogByFilter(objLoginUser.CompanyIdList, FilterExpression, CType(Fromdate, Date), CType(ToDtString, Date), err)
        If err.Message <> "" Then
            System.Windows.Forms.MessageBox.Show("Error: " & err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Dim ErrorString As String = ""
        ' Recalculates and looks up each employee in list order. The first recalculation that
        ' returns text shows it and returns False, so later employees are neither recalculated nor
        ' notified.
        While count < EmployeeIdList.Count
            ErrorString = CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(EmployeeIdList(count)), CDate(Fromdate), CDate(ToDtString), Ds, "EmployeeId>0", True, False)
            If ErrorString <> "" Then
                System.Windows.Forms.MessageBox.Show("Error in SendNotification: " & ErrorString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Dim tmpEmployee As New Employee
            tmpEmployee.EmployeeId = CInt(EmployeeIdList(count))
            err = New ErrorObj
            EmployeeManagement.GetEmployeeDetailsById(tmpEmployee, err)
            EmployeeManagement.GetEmployeeDepartmentsList(tmpEmployee, err)
            ' Only employees whose IsRecieveNotification converts to True add their address to a
            ' company-department entry.
            If CBool(tmpEmployee.IsRecieveNotification) Then
                Dim i3 As Integer = 0
                While tmpEmployee.EmployeeDepartmentList.Count > i3
                    Dim i4 As Integer = 0
                    While ArrDeptHeadEmailList.Count > i4
                        ' An entry matches when both the company id and this department id agree.
                        ' "And" evaluates both comparisons every time.
                        If CType(ArrDeptHeadEmailList(i4), DepartmentHeadEmailList).CompanyId = tmpEmployee.CompanyId And CType(ArrDeptHeadEmailList(i4), DepartmentHeadEmailList).DepartmentId = tmpEmployee.EmployeeDepartmentList.Item(i3) Then
                            'add the email of employee to the list 
                            If CommonFunctions.IsValidEMailAddress(tmpEmployee.Email) Then
                                ' Addresses are appended with a trailing comma. For example, two
                                ' valid employees in the same pair leave Emails as "a@x,b@y,".
                                CType(ArrDeptHeadEmailList(i4), DepartmentHeadEmailList).Emails = CType(ArrDeptHeadEmailList(i4), DepartmentHeadEmailList).Emails + tmpEmployee.Email + ","
                            End If
                            ' Leaves only the search over entries. The outer loop goes on with the
                            ' employee's next department, so an employee in two departments is
                            ' added to two entries.
                            Exit While
                        End If
                        i4 = i4 + 1
                    End While
                    i3 = i3 + 1
                End While
            End If
            count = count + 1
        End While

        ' A fresh ErrorObj means the check after the query below sees only that query's message.
        err = New ErrorObj
        Dim DsAttendence As New DataView
        If IsAbsent Then
            ' Absent mode runs from Fromdate, moved back one day above, through yesterday. Today is
            ' never reported as absent.
            ToDtString = DateAdd(DateInterval.Day, -1, Now).ToString("yyyy-MM-dd")
            FromDt = CDate(Fromdate)
            ToDt = CDate(ToDtString)
            ' The "Absent>0" filter keeps only absent days for the range.
            AttendenceManagement.GetEmployeeAttendenceDetails(FromDt, ToDt, DsAttendence, objLoginUser.CompanyIdList, "EmployeeId>0 and Absent>0", objLoginUser.AccessInvisible, err)
        Else
            ' Now.ToString keeps the current time, so ToDt is the current moment. The day loop
            ' below then still includes today, because today at midnight is earlier than, for
            ' example, today at 09:30.
            ToDtString = Now.ToString
            FromDt = CDate(Fromdate)
            ToDt = CDate(ToDtString)
            ' Keeps only days on which the employee left early or came late by more than zero.
            AttendenceManagement.GetEmployeeAttendenceDetails(FromDt, ToDt, DsAttendence, objLoginUser.CompanyIdList, "EmployeeId>0 and (EarlyBy>0 or LateBy>0)", objLoginUser.AccessInvisible, err)
        End If
        Dim SendMailDate As Date
        Dim EmailString1 As String
        Dim CounterRow As Integer
        Dim ToEmailAddress As String
        Dim MailString As String
        Dim DsAttendenceEnum As DataView
        Dim SkippedCount As Integer = 0
        Dim SkippedReason As String = ""
        If err.Message <> "" Then
            MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            ' When no flagged rows come back, nothing is sent and the function returns True.
            If DsAttendence.Count > 0 Then
                Try
                    SendMailDate = CDate(Fromdate)
                    ' Walks the range one calendar day at a time, starting from Fromdate at
                    ' midnight.
                    While SendMailDate <= CDate(ToDtString)
                        ' Each day copies the flagged rows into a new table and filters it on
                        ' AttendanceDate, written as a #yyyy-MM-dd# date literal, so only that
                        ' day's rows are mailed in this pass.
                        DsAttendenceEnum = New DataView(DsAttendence.ToTable, "AttendanceDate =#" & SendMailDate.ToString("yyyy-MM-dd") & "# ", "", DataViewRowState.CurrentRows)
                        MailString = ""
                        ToEmailAddress = ""
                        Dim RowIndex As Integer
                        For RowIndex = 0 To DsAttendenceEnum.Count - 1
                            ' One mail is built and sent per row, meaning one per employee per
                            ' day. An exception for one row skips only that row's notice; skipped
                            ' rows are counted and reported to the user after sending.
                            Try
                            ' CStr on a database null throws, so a row with no Email value is
                            ' counted as skipped by the Catch below.
                            ToEmailAddress = CStr(DsAttendenceEnum.Item(RowIndex).Item("Email"))
                            EmailString1 = ""
                            ' The body is HTML: a centred title, the print time, the attendance
                            ' date, a paragraph chosen by mode, then a table with one header row
                            ' and one data row.
                            EmailString1 = EmailString1 & "<H3 align=Center>Notification</h3>"
                            EmailString1 = EmailString1 & "<div align=Right>Printed On :" & Now.ToString("dd-MMM-yyyy HH:mm") & " </div><hr>"
                            EmailString1 = EmailString1 & "<div align=Right>Attendance date : " & SendMailDate.ToString("dd-MMM-yyyy") & "</div>"
                            If IsAbsent Then
                                EmailString1 = EmailString1 & "<P> It has been observed from the Attendance Record that you were Absent from the duty unauthorisedly i.e. without permission on below said attendance date. Please give an explanation to the Authorised person immediately.   </P>"
                            Else
                                EmailString1 = EmailString1 & "<P> It has been observed from the Attendance Record that you were  Coming Late or Going Early from the duty unauthorisedly i.e. without permission on below said attendance date. Please give an explanation to the Authorised person immediately.   </P>"
                            End If
                            EmailString1 = EmailString1 & "<P><table border=""1"" style=""font-size: 11px; font-family: Times New Roman;"" cellspacing=""0"" cellpadding=""2"" width=""515px""> "
                            EmailString1 = EmailString1 & "<tr><td>"
                            EmailString1 = EmailString1 & ("Employee Code")
                            EmailString1 = EmailString1 & "</td><td>"
                            EmailString1 = EmailString1 & ("Employee Name")
                            EmailString1 = EmailString1 & "</td><td>"
                            EmailString1 = EmailString1 & ("InTime")
                            EmailString1 = EmailString1 & "</td><td>"
                            EmailString1 = EmailString1 & ("OutTime")
                            EmailString1 = EmailString1 & "</td><td>"
                            ' Late and early mode adds Late By and Early By columns, giving six in
                            ' all. Absent mode adds a single Status column, giving five.
                            If IsAbsent = False Then
                                EmailString1 = EmailString1 & ("Late By")
                                EmailString1 = EmailString1 & "</td><td>"
                                EmailString1 = EmailString1 & ("Early By")
                                EmailString1 = EmailString1 & "</td></tr>"
                            Else
                                EmailString1 = EmailString1 & ("Status")
                                EmailString1 = EmailString1 & "</td></tr>"
                            End If


                            EmailString1 = EmailString1 & "<tr><td>"
                            EmailString1 = EmailString1 & (DsAttendenceEnum.Item(RowIndex).Item("EmployeeCode"))
                            EmailString1 = EmailString1 & "</td><td>"
                            EmailString1 = EmailString1 & (DsAttendenceEnum.Item(RowIndex).Item("EmployeeName"))
                            EmailString1 = EmailString1 & "</td><td>"
                            ' A 1900-01-01 date marks a missing punch. The cell gets &nbsp; so it
                            ' still renders with a border.
                            If CDate(DsAttendenceEnum.Item(RowIndex).Item("inTime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                                EmailString1 = EmailString1 & (CDate(DsAttendenceEnum.Item(RowIndex).Item("inTime")).ToString("HH:mm"))
                            Else
                                EmailString1 = EmailString1 & ("&nbsp;")
                            End If
                            EmailString1 = EmailString1 & "</td><td>"
                            ' The same 1900-01-01 rule applies to the out punch.
                            If CDate(DsAttendenceEnum.Item(RowIndex).Item("Outtime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                                EmailString1 = EmailString1 & (CDate(DsAttendenceEnum.Item(RowIndex).Item("Outtime")).ToString("HH:mm"))
                            Else
                                EmailString1 = EmailString1 & ("&nbsp;")
                            End If

                            EmailString1 = EmailString1 & "</td><td>"
                            If IsAbsent = False Then
                                Dim objDateFormat As New DateFormat
                                ' LateBy and EarlyBy are minute counts, turned into display text
                                ' by ConvertMinuteToProperFormat. A null in either throws on CInt,
                                ' so the row is counted as skipped.
                                EmailString1 = EmailString1 & (objDateFormat.ConvertMinuteToProperFormat(CInt(DsAttendenceEnum.Item(RowIndex).Item("LateBy"))))
                                EmailString1 = EmailString1 & "</td><td>"
                                EmailString1 = EmailString1 & (objDateFormat.ConvertMinuteToProperFormat(CInt(DsAttendenceEnum.Item(RowIndex).Item("EarlyBy"))))
                                EmailString1 = EmailString1 & "</td></tr>"
                            Else
                                ' Absent mode shows the row's StatusCode value as stored.
                                EmailString1 = EmailString1 & (DsAttendenceEnum.Item(RowIndex).Item("StatusCode"))
                                EmailString1 = EmailString1 & "</td></tr>"
                            End If
                            EmailString1 = EmailString1 & "</table></P>"
                            ' Rows with a blank address are skipped. Each send has its own empty
                            ' Catch, so one failed mail does not stop the rest; a send that returns
                            ' an error is counted with the skipped rows.
                            If Trim(ToEmailAddress) <> "" Then
                                Dim retString As String = ""
                                If IsAbsent Then
                                    Try
                                        ' Sendmail's return text is treated as an error message;
                                        ' an empty string counts as sent.
                                        retString = MailManagement.Sendmail(ToEmailAddress, "Absentees Notification", EmailString1, True, False)
                                    Catch ex As Exception
                                    End Try
                                Else
                                    Try
                                        retString = MailManagement.Sendmail(ToEmailAddress, "Early Going/Late Coming Notification", EmailString1, True, False)
                                    Catch ex As Exception
                                    End Try
                                End If
                                ' SkippedCount adds up every failure across all days, but
                                ' SkippedReason keeps only the most recent message.
                                If retString <> "" Then
                                    SkippedCount = SkippedCount + 1
                                    SkippedReason = retString
                                End If

                            End If
                            Catch ex As Exception
                                SkippedCount = SkippedCount + 1
                                SkippedReason = ex.Message
                            End Try
                        Next
                        ' Moves on to the next day after every row of the current day has been
                        ' handled.
                        SendMailDate = DateAdd(DateInterval.Day, 1, SendMailDate)
                    End While
                Catch ex As Exception
                    ' Reached only by exceptions outside the per-row Try, such as in the day
                    ' filter. The remaining days are abandoned and the skipped-notice summary is
                    ' not shown.
                    MessageBox.Show("Error in SendNotification: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End Try
                ' The summary is shown once, after all days. The function returns False even
                ' though other notices may already have gone out.
                If SkippedCount > 0 Then
                    MessageBox.Show(SkippedCount & " notice(s) could not be built or sent: " & SkippedReason, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If


            End If
        End If
        Return True
    End Function

    Private Sub lnkSendLateEarlyEmailEmployee_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSendLateEarlyEmailEmployee.LinkClicked
        Dim fdp As New frmDatePicker

        ' The picker opens at the mouse pointer and is told which link label it serves.
        ' HourMinuteValue is passed as "hour:minute" from the two late and early dropdowns.
        fdp.Location = Control.MousePosition
        fdp.mTargetlnkLabel = lnkSendLateEarlyEmailEmployee
        fdp.HourMinuteValue = drp_LateEarlyEmployeeHour.SelectedItem.ToString & ":" & drp_LateEarlyEmployeeMinute.SelectedItem.ToString
        ' ShowDialog blocks until the picker closes. SaveSettings then runs however it was closed,
        ' since the dialog result is not checked.
        fdp.ShowDialog()
        SaveSettings()
    End Sub

    Private Sub lnkSendAbsentEmailEmployee_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSendAbsentEmailEmployee.LinkClicked
        Dim fdp As New frmDatePicker

        fdp.Location = Control.MousePosition
        fdp.mTargetlnkLabel = lnkSendAbsentEmailEmployee
        ' Same flow as the late and early link, but seeded from the absent hour and minute
        ' dropdowns.
        fdp.HourMinuteValue = drp_AbsentEmployeeHour.SelectedItem.ToString & ":" & drp_AbsentEmployeeMinute.SelectedItem.ToString
        fdp.ShowDialog()
        SaveSettings()
    End Sub

    Private Sub drp_AttLogsHour2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_AttLogsHour2.SelectedIndexChanged
        ' An hour of 0 means the second time is not set, so no check is made. Otherwise both times
        ' are parsed with CDate and compared. For example, HH1:MM1 of 8:30 and HH2:MM2 of 8:15 is
        ' rejected.
        If CDbl(drp_AttLogsHour2.SelectedItem.ToString) <> 0 Then
            If CDate(drp_AttLogsHour2.SelectedItem.ToString & ":" & drp_AttLogsMin2.SelectedItem.ToString) <= CDate(drp_AttLogsHour.SelectedItem.ToString & ":" & drp_AttLogsMin.SelectedItem.ToString) Then
                MsgBox("HH2:MM2 should be greater than HH1:MM1")
                drp_AttLogsHour2.Text = CStr(0)
                drp_AttLogsMin2.Text = CStr(0)
                ' The third time is cleared as well, because it must come after the second, which
                ' has just been cleared.
                drp_AttLogsHour3.Text = CStr(0)
                drp_AttLogsMin3.Text = CStr(0)

            End If
        End If
    End Sub

    Private Sub drp_AttLogsHour3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_AttLogsHour3.SelectedIndexChanged
        If CDbl(drp_AttLogsHour3.SelectedItem.ToString) <> 0 Then
            ' The third time is checked only against the second, and only when the second hour is
            ' non-zero.
            If CDbl(drp_AttLogsHour2.SelectedItem.ToString) <> 0 Then
                If CDate(drp_AttLogsHour3.SelectedItem.ToString & ":" & drp_AttLogsMin3.SelectedItem.ToString) <= CDate(drp_AttLogsHour2.SelectedItem.ToString & ":" & drp_AttLogsMin2.SelectedItem.ToString) Then
                    MsgBox("HH3:MM3 should be greater than HH2:MM2")
                    drp_AttLogsHour3.Text = CStr(0)
                    drp_AttLogsMin3.Text = CStr(0)
                End If
            Else
                ' With no second time set, any non-zero third hour is rejected, and both third
                ' dropdowns are set back to 0.
                MsgBox("First set timings HH2:MM2")
                drp_AttLogsHour3.Text = 0
                drp_AttLogsMin3.Text = 0
            End If
        End If
    End Sub
End Class

''' <summary>
''' Pairs a company id with a department id and collects the addresses of employees in that pair.
''' SendNotificationEmployee creates one entry per company-department pair with Emails empty, then
''' appends to the entry whose ids match an employee's company and department.
''' </summary>
Public Class DepartmentHeadEmailList
    Private mDepartmentId As Integer
    Public Property DepartmentId() As Integer
        Get
            Return mDepartmentId
        End Get
        Set(ByVal value As Integer)
            mDepartmentId = value
        End Set
    End Property

    Private mCompanyId As Integer
    Public Property CompanyId() As Integer
        Get
            Return mCompanyId
        End Get
        Set(ByVal value As Integer)
            mCompanyId = value
        End Set
    End Property
    ''' <summary>
    ''' Each address appended by SendNotificationEmployee ends with a comma, so a non-empty value
    ''' ends in one.
    ''' </summary>
    Private mEmails As String
    Public Property Emails() As String
        Get
            Return mEmails
        End Get
        Set(ByVal value As String)
            mEmails = value
        End Set
    End Property
End Class
