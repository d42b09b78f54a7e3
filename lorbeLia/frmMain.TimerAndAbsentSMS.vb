' Drives the main form's scheduler. On each timer tick it checks every enabled job against its
' last-run date and its chosen time, and starts a worker thread for a job that is due. Shared
' Boolean running flags guard this: the tick sets a job's flag on the UI thread before starting
' its thread, and the other jobs wait while that flag is set. The absentee SMS job recalculates
' attendance for the days since its stored last run and sends the SMS through the library. It then
' hops back to the UI thread with Invoke to refresh its controls and clear its flag. Stopping the
' timer is refused while some flags are set, and closing the form only hides it to the tray unless
' it is already minimized.
Imports System.Threading
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable Definitions"
#End Region

#Region "Timer Tick Event"
    ''' <summary>
    ''' Each block below starts a job only when its check box is ticked, its own flag is clear and
    ''' every other flag it lists is clear. Because a flag is set before Start, a later block in the
    ''' same tick, or the next tick, sees it and waits. SyncAbsentSMS is tested only by the SMS
    ''' block, so other jobs can start while the SMS thread runs.
    ''' </summary>
    Private Sub tmrMain_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrMain.Tick
        Dim trd As Thread
        ' UploadLogsrunningTest1 is set only when the device logs job starts below; while it stays
        ' set, every tick does nothing at all.
        If UploadLogsrunningTest1 = False Then
            'Sync UserInfo
            If SyncUserInfo = False And Chk_SyncUserInfo.CheckState = CheckState.Checked And UploadLogsrunning = False And SyncDateTime = False And ExportAttLogsRunning = False And SendLateEarlyEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                ' The due time is built as text. The first ten characters after "Last Run:" in the
                ' link are read as a date, one day is added, and the hour and minute drop-downs
                ' are appended; comparing Now with that string converts it back to a Date. With
                ' the link on day D and drop-downs 9 and 30, the job is due from 09:30 on day D+1,
                ' or at any later tick if that was missed. The link must start with a parseable
                ' date, or CDate raises an exception in the tick.
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSyncUserInfo.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_SyncUserInfoHour.SelectedItem.ToString() & ":" & drp_SyncUserInfoMinute.SelectedItem.ToString() Then
                    SyncUserInfo = True
                    trd = New Thread(New ThreadStart(AddressOf ExportUserInfo))
                    ' The user info, device logs and date-time threads run in a single-threaded
                    ' apartment; the attendance, email and SMS threads keep the default apartment.
                    trd.SetApartmentState(ApartmentState.STA)
                    trd.Name = "Sync User Info Thread"
                    trd.Start()
                End If
            End If
            If UploadLogsrunning = False And Chk_ExportDeviceLogs.CheckState = CheckState.Checked And SyncUserInfo = False And SyncDateTime = False And ExportAttLogsRunning = False And SendLateEarlyEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                Dim SyncUserInfoDatetime As Date = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkExportDeviceLogs.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_DeviceLogsHour.SelectedItem.ToString() & ":" & drp_DeviceLogsMin.SelectedItem.ToString()
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkExportDeviceLogs.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_DeviceLogsHour.SelectedItem.ToString() & ":" & drp_DeviceLogsMin.SelectedItem.ToString() Then
                    ' Setting UploadLogsrunningTest1 as well makes the outer check skip the whole
                    ' tick, not just the other jobs, while the device logs thread runs.
                    UploadLogsrunningTest1 = True
                    UploadLogsrunning = True
                    trd = New Thread(New ThreadStart(AddressOf ExportDeviceLogs))
                    trd.SetApartmentState(ApartmentState.STA)
                    trd.Name = "Device Logs Thread"
                    trd.Start()
                End If
            End If
            'Sync Date Time
            If SyncDateTime = False And Chk_SyncTime.CheckState = CheckState.Checked And UploadLogsrunning = False And SyncUserInfo = False And ExportAttLogsRunning = False And SendLateEarlyEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSyncDateTime.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_SyncDateTimeHour.SelectedItem.ToString() & ":" & drp_SyncDateTimeMinute.SelectedItem.ToString() Then
                    SyncDateTime = True
                    trd = New Thread(New ThreadStart(AddressOf SyncServerDateTime))
                    trd.SetApartmentState(ApartmentState.STA)
                    trd.Name = "Sync DateTime Thread"
                    trd.Start()
                End If
            End If
            'Export Att Logs
            If ExportAttLogsRunning = False And Chk_ExportAttLogs.CheckState = CheckState.Checked And SendLateEarlyEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And UploadLogsrunning = False And SyncUserInfo = False And SyncDateTime = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkExportAttLogs.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_AttLogsHour.SelectedItem.ToString() & ":" & drp_AttLogsMin.SelectedItem.ToString() Then
                    ExportAttLogsRunning = True
                    ' Three schedule slots share one flag and one ExportAttLogs method;
                    ' AttLogsRunningCountTime records which slot fired: 1 here, 2 and 3 in the
                    ' blocks below.
                    AttLogsRunningCountTime = 1
                    trd = New Thread(New ThreadStart(AddressOf ExportAttLogs))
                    trd.Name = "Attendance Logs Thread"
                    trd.Start()
                End If
            End If
            If ExportAttLogsRunning = False And Chk_ExportAttLogs.CheckState = CheckState.Checked And SendLateEarlyEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And UploadLogsrunning = False And SyncUserInfo = False And SyncDateTime = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                ' An hour of "0" in the second slot's drop-down turns this slot off.
                If drp_AttLogsHour2.SelectedItem.ToString() <> "0" Then
                    ' Both values are reduced to "HH:mm" text and parsed back, so their comparison
                    ' on the If line is of time of day only.
                    Dim CurrDateTime2 As String = DateAndTime.Now.ToString("HH:mm")
                    Dim ExpDateTime2 As String = CDate(drp_AttLogsHour2.SelectedItem.ToString() & ":" & drp_AttLogsMin2.SelectedItem.ToString()).ToString("HH:mm")
                    ' The second slot's last-run date comes from a field, not a link. The date
                    ' test alone would fire just after midnight when a whole day was missed; the
                    ' added time-of-day test makes it wait for the slot time. With slot 13:30, a
                    ' tick at 13:45 passes and one at 00:10 does not, even when the date test is
                    ' true.
                    If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(LastExportedAttendanceLogsDataDate2.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_AttLogsHour2.SelectedItem.ToString() & ":" & drp_AttLogsMin2.SelectedItem.ToString() AndAlso CDate(CurrDateTime2) > CDate(ExpDateTime2) Then
                        ExportAttLogsRunning = True
                        AttLogsRunningCountTime = 2
                        trd = New Thread(New ThreadStart(AddressOf ExportAttLogs))
                        trd.Name = "Attendance Logs Thread"
                        trd.Start()
                    End If
                End If
            End If
            If ExportAttLogsRunning = False And Chk_ExportAttLogs.CheckState = CheckState.Checked And SendLateEarlyEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And UploadLogsrunning = False And SyncUserInfo = False And SyncDateTime = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                ' The third slot follows the same rules as the second, with its own drop-downs and
                ' last-run field.
                If drp_AttLogsHour3.SelectedItem.ToString() <> "0" Then
                    Dim CurrDateTime3 As String = DateAndTime.Now.ToString("HH:mm")
                    Dim ExpDateTime3 As String = CDate(drp_AttLogsHour3.SelectedItem.ToString() & ":" & drp_AttLogsMin3.SelectedItem.ToString()).ToString("HH:mm")
                    If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(LastExportedAttendanceLogsDataDate3.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_AttLogsHour3.SelectedItem.ToString() & ":" & drp_AttLogsMin3.SelectedItem.ToString() AndAlso CDate(CurrDateTime3) > CDate(ExpDateTime3) Then
                        ExportAttLogsRunning = True
                        AttLogsRunningCountTime = 3
                        trd = New Thread(New ThreadStart(AddressOf ExportAttLogs))
                        trd.Name = "Attendance Logs Thread"
                        trd.Start()
                    End If
                End If
            End If
            'Send LateEarly Email Notification

            If SendLateEarlyEmailNotificationRunning = False And Chk_SendLateEarlyNotification.CheckState = CheckState.Checked And ExportAttLogsRunning = False And SendAbsentEmailNotificationRunning = False And UploadLogsrunning = False And SyncUserInfo = False And SyncDateTime = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendLateEarlyEmail.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_SendEarlyLateEmailHour.SelectedItem.ToString() & ":" & drp_SendEarlyLateEmailMin.SelectedItem.ToString() Then
                    SendLateEarlyEmailNotificationRunning = True
                    trd = New Thread(New ThreadStart(AddressOf SendLateEarlyEmailNotification))
                    trd.Name = "Send Late Early Email Notification Thread"
                    trd.Start()
                End If
            End If
            'Send Absent Email Notification
            If SendAbsentEmailNotificationRunning = False And Chk_SendAbsentNotification.CheckState = CheckState.Checked And ExportAttLogsRunning = False And SendLateEarlyEmailNotificationRunning = False And UploadLogsrunning = False And SyncUserInfo = False And SyncDateTime = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendAbsentEmail.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_SendAbsentEmailHour.SelectedItem.ToString() & ":" & drp_SendAbsentEmailMin.SelectedItem.ToString() Then
                    SendAbsentEmailNotificationRunning = True
                    trd = New Thread(New ThreadStart(AddressOf SendAbsentEmailNotification))
                    trd.Name = "Send Absent Email Notification Thread "
                    trd.Start()
                End If
            End If


            Dim MonthBeginTime As Date
            Dim MonthEndTime As Date
            Dim AbsentBeginString As String
            Dim AbsentEndString As String
            Dim LastSendDate As String
            Dim ExcecuteDateString As Date
            'Sending Absent SMS alert
            If SyncAbsentSMS = False And UploadLogsrunning = False And chk_SendAbsentSMS.CheckState = CheckState.Checked And SyncUserInfo = False And SyncDateTime = False And ExportAttLogsRunning = False And SendLateEarlyEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And SendEmployeeLateEarlyEmailNotificationRunning = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                ' Unlike the other jobs, the due time here is midnight at the start of the day
                ' after the link's date, with no hour appended; the allowed hours come from the
                ' window tested below.
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(CDate(Mid(lnkSendAbsentSMS.Text.Replace("Last Run:", ""), 1, 10)).ToString("yyyy-MM-dd"))) Then
                    LastSendDate = CDate(oSMSAlertDetails.LastRunDate).ToString("yyyy-MM-dd")
                    ' Formatting the stored begin and end times as "HH:mm" and parsing them back
                    ' keeps only their time of day for the TimeOfDay tests.
                    AbsentBeginString = CDate(oSMSAlertDetails.AbsentBeginTime).ToString("HH:mm")
                    AbsentEndString = CDate(oSMSAlertDetails.AbsentEndTime).ToString("HH:mm")
                    MonthBeginTime = CDate(AbsentBeginString)
                    MonthEndTime = CDate(AbsentEndString)
                    ExcecuteDateString = CDate(DateAdd(DateInterval.Day, 1, CDate(LastSendDate)).ToString("yyyy-MM-dd"))
                    ' The window is inclusive at both ends. With begin 08:00 and end 10:00, a tick
                    ' at 09:15 starts the thread. If the begin time is later than the end time, no
                    ' time of day passes both tests.
                    If DateTime.Now.TimeOfDay >= MonthBeginTime.TimeOfDay Then
                        If DateTime.Now.TimeOfDay <= MonthEndTime.TimeOfDay Then
                            ' The flag is set here, on the UI thread, so later ticks cannot start
                            ' a second SMS thread before SendAbsentSMSAlert runs.
                            SyncAbsentSMS = True
                            trd = New Thread(New ThreadStart(AddressOf SendAbsentSMSAlert))
                            trd.Name = "Send Absent SMS Thread "
                            trd.Start()
                        End If
                    End If
                End If

            End If
            'Send Late/Early Email To Employee
            If SendEmployeeLateEarlyEmailNotificationRunning = False And SendLateEarlyEmailNotificationRunning = False And chk_SendLateEarlyMailToEmp.CheckState = CheckState.Checked And ExportAttLogsRunning = False And SendAbsentEmailNotificationRunning = False And UploadLogsrunning = False And SyncUserInfo = False And SyncDateTime = False And SendEmployeeAbsentEmailNotificationRunning = False Then
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendLateEarlyEmailEmployee.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_LateEarlyEmployeeHour.SelectedItem.ToString() & ":" & drp_LateEarlyEmployeeMinute.SelectedItem.ToString() Then
                    SendEmployeeLateEarlyEmailNotificationRunning = True
                    trd = New Thread(New ThreadStart(AddressOf SendEmployeeLateEarlyEmailNotification))
                    trd.Name = "Send Late Early Email Notification Thread"
                    trd.Start()
                End If
            End If
            'Send Absent Email To Employee
            If SendEmployeeAbsentEmailNotificationRunning = False And SendAbsentEmailNotificationRunning = False And chk_AbsentMailToEmp.CheckState = CheckState.Checked And ExportAttLogsRunning = False And SendLateEarlyEmailNotificationRunning = False And UploadLogsrunning = False And SyncUserInfo = False And SyncDateTime = False And SendEmployeeLateEarlyEmailNotificationRunning = False Then
                If DateAndTime.Now > DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendAbsentEmailEmployee.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd") & " " & drp_AbsentEmployeeHour.SelectedItem.ToString() & ":" & drp_AbsentEmployeeMinute.SelectedItem.ToString() Then
                    SendEmployeeAbsentEmailNotificationRunning = True
                    trd = New Thread(New ThreadStart(AddressOf SendEmployeeAbsentEmailNotification))
                    trd.Name = "Send Absent Email Notification Thread "
                    trd.Start()
                End If
            End If
        End If
    End Sub
#End Region
#Region "Absentee SMS"
    ''' <summary>
    ''' Recalculates attendance from the day after the last SMS run through today for every included
    ''' employee, then sends absentee SMS for that range. Returns False when the delete or an
    ''' employee calculation reports a message or an exception is raised. In that case no SMS is sent.
    ''' </summary>
    Public Function SyncAbsentSMSAlerts() As Boolean
        Dim MonthBeginTime As Date
        Dim MonthEndTime As Date
        Dim TempErrObj As New Data.Common.ErrorObj
        Dim AbsentBeginString As String
        Dim AbsentEndString As String
        ' Only the date part of the stored last run is kept; both the recalculation and the SMS
        ' start on the following day.
        Dim LastSendDate As String = CDate(oSMSAlertDetails.LastRunDate).ToString("yyyy-MM-dd")
        AbsentBeginString = CDate(oSMSAlertDetails.AbsentBeginTime).ToString("HH:mm")
        AbsentEndString = CDate(oSMSAlertDetails.AbsentEndTime).ToString("HH:mm")
        MonthBeginTime = CDate(AbsentBeginString)
        MonthEndTime = CDate(AbsentEndString)
        ' ExcecuteDateString is the first day passed to SendAbsenteeSMS, so the SMS covers the
        ' same range that is recalculated below.
        Dim ExcecuteDateString As Date = CDate(DateAdd(DateInterval.Day, 1, CDate(LastSendDate)).ToString("yyyy-MM-dd"))
        Try
            ' With the stored last run on day D and today D+3, attendance for D+1 through D+3 is
            ' deleted and recalculated.
            Dim AttendanceBeginDate As Date = CDate(DateAdd(DateInterval.Day, 1, CDate(LastSendDate)).ToString("yyyy-MM-dd"))
            Dim CurrentDate As String = DateAndTime.Now.ToString("yyyy-MM-dd")
            Dim IncludeEmployeesIdList As Collections.ArrayList = New Collections.ArrayList()
            ' The list is filled with the ids of employees matching "EmployeeId>0" in the login
            ' user's companies, in ascending order; the loop below recalculates them in that
            ' order.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeIdList(IncludeEmployeesIdList, Main.objLoginUser.CompanyIdList, "EmployeeId>0", " asc")
            Dim EmployeeIndex As Integer = 0
            Dim DeptHeadEmailList As New Collections.ArrayList
            Dim CompaniesList As New Collections.ArrayList
            eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(CompaniesList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, TempErrObj)
            Dim DepartmentsList As New Collections.ArrayList
            eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentsList, TempErrObj)
            Dim CompanyIndex As Integer = 0
            Dim DepartmentIndex As Integer = 0
            ' Builds one entry for each company and department pair, each with empty Emails. With
            ' 2 companies and 3 departments the list gets 6 entries, grouped by company.
            While CompaniesList.Count > CompanyIndex
                DepartmentIndex = 0
                While DepartmentsList.Count > DepartmentIndex
                    Dim sDepartmentHead As New DepartmentHeadEmailList
                    sDepartmentHead.CompanyId = CType(CompaniesList(CompanyIndex), Data.Common.RecordList).Id
                    sDepartmentHead.DepartmentId = CType(DepartmentsList(DepartmentIndex), Data.Common.RecordList).Id
                    sDepartmentHead.Emails = ""
                    DeptHeadEmailList.Add(sDepartmentHead)
                    DepartmentIndex = DepartmentIndex + 1
                End While
                CompanyIndex = CompanyIndex + 1
            End While
            Dim sDs As DataSet = Nothing
            Dim FilterExpression As String = GenerateFilterExpression(CompaniesList, DepartmentsList)
            ' The delete gets the login user's company ids, the filter built from the company and
            ' department lists, and the range from AttendanceBeginDate to today. TempErrObj is
            ' shared with the company and department lookups above, so a message left by either of
            ' them also stops the run here.
            Call eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, AttendanceBeginDate, CDate(CurrentDate), TempErrObj)
            ' If the delete reports an error, nothing is recalculated or sent.
            If TempErrObj.Message = "" Then
                ' Employees are recalculated one at a time. The first call that returns a
                ' non-empty string makes the function return False, so that employee and those
                ' after it keep the deleted range unrecalculated, while earlier employees keep
                ' their new results.
                While IncludeEmployeesIdList.Count > EmployeeIndex
                    Dim sResult As String = ""
                    sResult = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(IncludeEmployeesIdList.Item(EmployeeIndex)), AttendanceBeginDate, CDate(CurrentDate), sDs, "EmployeeId>0", True, False)
                    If (sResult = "") Then
                        EmployeeIndex = EmployeeIndex + 1
                    Else
                        Return False
                    End If
                End While
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        ' A fresh ErrorObj keeps earlier messages out of the send. What SendAbsenteeSMS writes
        ' into it is not checked, and True is returned either way.
        TempErrObj = New Data.Common.ErrorObj
        Call eTimeTrackLiteLibrary.Manage.SMSManagement.SendAbsenteeSMS(TempErrObj, oSMSAlertDetails, ExcecuteDateString.ToString("yyyy-MM-dd"), DateAndTime.Now.ToString("yyyy-MM-dd"))
        Return True
    End Function
    ''' <summary>
    ''' Thread body started by the timer tick. It runs the absentee SMS job and then updates the
    ''' form from this worker thread.
    ''' </summary>
    Private Sub SendAbsentSMSAlert()
        ' SyncAbsentSMS is cleared at the end of UpdateSendAbsentSMSDetails, or of
        ' MarkAbsentSMSTried when SyncAbsentSMSAlerts returns False.
        SyncAbsentSMS = True
        ' Only a successful run refreshes the stored details; a failure goes to
        ' MarkAbsentSMSTried. Both hop to the UI thread with Invoke, which waits, so the flag is
        ' cleared before this thread ends.
        If SyncAbsentSMSAlerts() Then
            UpdateSendAbsentSMSDetails()
        Else
            MarkAbsentSMSTried()
        End If
        ' Abort raises ThreadAbortException in this thread to end it. The UI updates above have
        ' already finished, because Invoke does not return until they are done.
        System.Threading.Thread.CurrentThread.Abort()
    End Sub
    ''' <summary>
    ''' After a failed run the link shows today, so the next try comes in the next day's window
    ''' and not on every tick. The stored last run is kept, so that try covers these days too.
    ''' </summary>
    Private Sub MarkAbsentSMSTried()
        ' Called from the SMS worker thread. Invoke reruns this method on the UI thread and blocks
        ' until it returns, where the Else branch runs.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf MarkAbsentSMSTried))
        Else
            ' With the link on today's date D, the tick's date test stays false until midnight at
            ' the start of D+1.
            lnkSendAbsentSMS.Text = "Last Run:" & Now.ToString("yyyy-MM-dd")
            SyncAbsentSMS = False
        End If
    End Sub
    ''' <summary>
    ''' Uses the same thread hop as MarkAbsentSMSTried: from the worker thread it reruns itself on
    ''' the UI thread through Invoke.
    ''' </summary>
    Public Sub UpdateSendAbsentSMSDetails()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateSendAbsentSMSDetails))
        Else
            ' GetSMSDetails runs before oSMSAlertDetails is read below, so the controls are filled
            ' after the run's own update.
            GetSMSDetails()
            Try
                chk_SendAbsentSMS.Checked = oSMSAlertDetails.SMSForAbsentees
                lnkSendAbsentSMS.Text = "Last Run:" & CDate(oSMSAlertDetails.LastRunDate).ToString("yyyy-MM-dd")
                Dim AbsentBeginString As String = oSMSAlertDetails.AbsentBeginTime
                Dim AbsentEndString As String = oSMSAlertDetails.AbsentEndTime
                ' The stored times are split on the colon: "08:30" gives "08" for the hour
                ' drop-down and "30" for the minute one. A value without a colon makes index 1
                ' throw; the empty Catch swallows it, and the controls not yet set keep their old
                ' values.
                Dim AbsentBeginEndArray As String() = oSMSAlertDetails.AbsentBeginTime.Split(CType(":", Char))
                Dim AbsentEndEndArray As String() = oSMSAlertDetails.AbsentEndTime.Split(CType(":", Char))
                drp_AbsentSMSHHBegin.SelectedItem = AbsentBeginEndArray(0).ToString().Trim
                drp_AbsentSMSMMBegin.SelectedItem = AbsentBeginEndArray(1).ToString().Trim
                drp_AbsentSMSHHEnd.SelectedItem = AbsentEndEndArray(0).ToString().Trim
                drp_AbsentSMSMMEnd.SelectedItem = AbsentEndEndArray(1).ToString().Trim
            Catch ex As Exception

            End Try
            ' DoEvents lets pending UI messages run first. The flag is cleared outside the Try, so
            ' it is cleared even when the parsing above fails.
            Application.DoEvents()
            SyncAbsentSMS = False
        End If
    End Sub
#End Region
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only these six flags block stopping. SyncAbsentSMS and the two employee mail flags are
        ' not tested, so the timer can be stopped while those threads run.
        If UploadLogsrunning Or ExportAttLogsRunning Or SendLateEarlyEmailNotificationRunning Or SendAbsentEmailNotificationRunning Or SyncUserInfo Or SyncDateTime Then
            MessageBox.Show("Few jobs are running, Please wait until they finish or Close Scheduler.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Stopping the timer ends scheduling, and the settings panel and the start, log-off
            ' and auto-start controls become editable again.
            tmrMain.Stop()
            Panel3.Enabled = True
            btnStart.Enabled = True
            btn_LogOff.Enabled = True
            btnStop.Enabled = False
            Chk_AutoStart.Enabled = True
        End If
    End Sub
    Private Sub Frm_Main_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close while the window is not minimized is cancelled, and the form moves to the tray
        ' icon instead. Once the form is minimized and hidden, a later close request is allowed
        ' through.
        If Not WindowState = FormWindowState.Minimized Then
            e.Cancel = True
            WindowState = FormWindowState.Minimized
            Me.Visible = False
            NotfyIcon.Visible = True
            NotfyIcon.ShowBalloonTip(0)
        End If
    End Sub
    Private Sub btnClose_Click(sender As Object, e As System.EventArgs) Handles btnClose.Click
        ' The tray icon is hidden first, so it does not stay in the notification area after End
        ' stops the whole process, worker threads included.
        NotfyIcon.Visible = False
        End
    End Sub
End Class
