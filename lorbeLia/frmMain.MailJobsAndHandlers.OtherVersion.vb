' Event handlers and job helpers for the main form's scheduled tasks: absent and late/early e-mail
' notifications, log export times, device sync options, FTP and target-directory dialogs, and SMS
' details. Most checkbox and dropdown changes, and every date-picker link, end in SaveSettings, so
' the scheduling controls are persisted as soon as they change. The absent-email job stores its
' last run time in the application configuration and shows it on a link label;
' SyncEmployeeSendAbsentEmail reads that label back to pick the next start date, so the label must
' hold "Last Run:" followed by a parseable date. SendNotification recalculates attendance, gathers
' recipient addresses for each company and department pair, then mails one HTML table per pair and
' per day.
Imports System
Imports System.Data
Imports System.Net.Sockets
Imports System.Collections
Imports System.Web
Imports System.Security.Cryptography
Imports System.Math
Imports System.Threading.Thread
Imports System.Threading.Timer
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Touches a label, so when called off the UI thread it re-invokes itself through Invoke and
    ''' does the work there. The timestamp is written as yyyy-MM-dd HH:mm, and the label is then
    ''' filled from AppSettings rather than from the local value, so it shows whatever the
    ''' configuration currently reports for that key.
    ''' </summary>
    Public Sub UpdateEmployeeSendAbsentEmailFlag()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateEmployeeSendAbsentEmailFlag))
        Else
            UpdateConfigFile("LastSentAbsentEamilEmployeeDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm"))

            lnkSendAbsentEmailEmployee.Text = "Last Run:" & System.Configuration.ConfigurationManager.AppSettings.Item("LastSentAbsentEamilEmployeeDate")
            ' Lets the label repaint before control returns to the caller.
            Application.DoEvents()
        End If
    End Sub

    Public Function SyncEmployeeSendAbsentEmail() As Boolean
        Dim ReportFromDate As String
        ' Strips the "Last Run:" prefix, keeps the first 10 characters (the yyyy-MM-dd part of the
        ' stored stamp), adds one day and formats it again as yyyy-MM-dd. If the label does not
        ' start with a valid date, CDate throws InvalidCastException.
        ReportFromDate = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendAbsentEmailEmployee.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        ' True selects the absent-notification mode. The result is always True, whatever the call
        ' does.
        SendNotificationEmployee(True, ReportFromDate)
        Return True

    End Function

    ''' <summary>
    ''' Releases the form's resources, closes it, then shows the login form again through its
    ''' default instance.
    ''' </summary>
    Private Sub btn_LogOff_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dispose(True)
        Me.Close()
        frmLogin.Visible = True
    End Sub

    Private Sub Chk_AutoStart_CheckedChanged(sender As Object, e As EventArgs)
        ' Writes straight to the executable's configuration file. The saved value is the
        ' CheckState as an integer: 0 unchecked, 1 checked, 2 indeterminate.
        Dim config As System.Configuration.Configuration = System.Configuration.ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        ' The AutoStart key must already exist in appSettings; a missing key makes the indexer
        ' return Nothing and setting Value throws.
        config.AppSettings.Settings("AutoStart").Value = CStr(CInt(Chk_AutoStart.CheckState))
        config.Save(ConfigurationSaveMode.Modified)
        ' Refreshing the section makes later AppSettings reads return the saved value instead of
        ' the cached one.
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

    ''' <summary>
    ''' Each link handler below follows the same pattern: a date picker opens at the mouse position,
    ''' is seeded with the HH:mm from its hour and minute dropdowns, is told which link label it
    ''' belongs to, and is shown modally. SaveSettings runs only after the dialog closes.
    ''' </summary>
    Private Sub lnkExportDeviceLogs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim oDatePicker As New frmDatePicker
        oDatePicker.Location = MousePosition
        ' CStr turns an unselected hour into an empty string. The other handlers call ToString on
        ' SelectedItem, which throws NullReferenceException when nothing is selected.
        oDatePicker.HourMinuteValue = CStr(drp_DeviceLogsHour.SelectedItem) & ":" & drp_DeviceLogsMin.SelectedItem.ToString
        oDatePicker.mTargetlnkLabel = lnkExportDeviceLogs
        oDatePicker.ShowDialog()
        SaveSettings()

    End Sub


    Private Sub lnkExportAttLogs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim oDatePicker As New frmDatePicker
        oDatePicker.Location = MousePosition
        oDatePicker.HourMinuteValue = drp_AttLogsHour.SelectedItem.ToString & ":" & drp_AttLogsMin.SelectedItem.ToString
        oDatePicker.mTargetlnkLabel = lnkExportAttLogs
        oDatePicker.ShowDialog()
        SaveSettings()

    End Sub

    Private Sub lnkSendLateEarlyEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim oDatePicker As New frmDatePicker
        oDatePicker.Location = MousePosition
        oDatePicker.mTargetlnkLabel = lnkSendLateEarlyEmail
        oDatePicker.HourMinuteValue = drp_SendEarlyLateEmailHour.SelectedItem.ToString & ":" & drp_SendEarlyLateEmailMin.SelectedItem.ToString
        oDatePicker.ShowDialog()
        SaveSettings()

    End Sub


    Private Sub lnkSendAbsentEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim oDatePicker As New frmDatePicker
        oDatePicker.Location = MousePosition
        oDatePicker.mTargetlnkLabel = lnkSendAbsentEmail
        oDatePicker.HourMinuteValue = drp_SendAbsentEmailHour.SelectedItem.ToString & ":" & drp_SendAbsentEmailMin.SelectedItem.ToString
        oDatePicker.ShowDialog()
        SaveSettings()

    End Sub


    ''' <summary>
    ''' These change handlers do nothing but persist the full settings set, so every toggle or time
    ''' change is saved at once.
    ''' </summary>
    Private Sub Chk_SendAbsentNotification_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub Chk_ExportAttLogs_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub Chk_ExportDeviceLogs_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_SendAbsentEmailHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_SendAbsentEmailMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub


    Private Sub drp_SendEarlyLateEmailMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_SendEarlyLateEmailHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub


    Private Sub drp_AttLogsHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_AttLogsMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub


    Private Sub drp_DeviceLogsMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_DeviceLogsHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub Chk_SendLateEarlyNotification_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Opens the target directory settings modally, owned by this form.
    ''' </summary>
    Private Sub lnkTargetdirectorySettings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim ofrmTragetDirectorySetting As New frmTragetDirectorySettings
        ofrmTragetDirectorySetting.Owner = Me
        ofrmTragetDirectorySetting.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds a DataView-style filter from RecordList items. For example, departments with Ids 3
    ''' and 5 and one company with Id 1 give " DepartmentId In(3,5) and  CompanyId In(1)". With
    ''' departments only, the trailing "and " is removed below; with both lists empty the result is
    ''' "".
    ''' </summary>
    Private Function GenerateFilterExpression(ByVal CompanyID As ArrayList, ByVal DepartmentID As ArrayList) As String
        Dim strExpression As String = ""
        If DepartmentID.Count <> 0 Then
            Dim i As Integer = 0
            Dim DeptIds As String = ""
            While DepartmentID.Count > i
                ' Each element must be a RecordList, otherwise DirectCast throws
                ' InvalidCastException.
                DeptIds += DirectCast(DepartmentID(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                i += 1
            End While
            ' Drops the trailing comma. This is safe because the branch only runs when at least
            ' one Id was appended.
            DeptIds = DeptIds.Substring(0, DeptIds.Length - 1)

            strExpression += " DepartmentId In(" + DeptIds + ") and "


        End If

        If CompanyID.Count <> 0 Then

            Dim ComIds As String = ""
            ' A VB Integer starts at 0, so this loop starts at the first company just like the
            ' department loop above.
            Dim i As Integer
            While CompanyID.Count > i
                ComIds += DirectCast(CompanyID(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                i += 1
            End While
            ComIds = ComIds.Substring(0, ComIds.Length - 1)

            strExpression += " CompanyId In(" + ComIds + ")"

        End If

        If strExpression <> "" Then
            ' Any non-empty expression here is longer than four characters, so Substring cannot go
            ' out of range.
            Dim strChkExp As String = strExpression.Substring(strExpression.Length - 4, 4)
            If strChkExp = "and " Then
                strExpression = strExpression.Remove(strExpression.Length - 4, 4)
            End If
        End If
        Return strExpression
    End Function


    ''' <summary>
    ''' Wraps an already comma-separated Id string, so "1,2" becomes " CompanyId In(1,2)". An empty
    ''' string gives "", and Nothing throws on Length.
    ''' </summary>
    Private Function GenerateFilterExpression1(ByVal CompanyID As String) As String
        Dim strExpression As String = ""

        If CompanyID.Length <> 0 Then

            Dim ComIds As String = ""

            strExpression += " CompanyId In(" + CompanyID + ")"

        End If

        If strExpression <> "" Then
            Dim strChkExp As String = strExpression.Substring(strExpression.Length - 4, 4)
            If strChkExp = "and " Then
                strExpression = strExpression.Remove(strExpression.Length - 4, 4)
            End If
        End If
        Return strExpression
    End Function

    ''' <summary>
    ''' Fromdate must be a string CDate can parse. The method runs in order: clear the summary rows
    ''' in range, recalculate each employee, collect recipients, then query and mail. The first
    ''' calculation or delete error shows a message and stops the run before any mail is sent.
    ''' </summary>
    Private Sub SendNotification(ByVal IsAbsent As Boolean, ByVal Fromdate As String)
        'Prepare the Report

        Dim AbsentFromdate As String = DateAdd(DateInterval.Day, -1, Now).ToString("yyyy-MM-dd")
        ' The recalculation range runs from Fromdate to today's date.
        Dim Todate As String = Now.ToString("yyyy-MM-dd")


        Dim alEmployeeIds As New ArrayList
        ' Fills the list with the Ids of employees that have EmployeeId>0 in the logged-in user's
        ' companies, in ascending order.
        Manage.EmployeeManagement.GetEmployeeIdList(alEmployeeIds, Main.objLoginUser.CompanyIdList, "EmployeeId>0", " asc")
        Dim ErrObj As New ErrorObj
        Dim intemplCount As Integer = 0

        Dim HeadEmailList As New ArrayList
        Dim alCompnayAllIDs As New ArrayList

        'Extract All Department and Company list

        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(alCompnayAllIDs, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, ErrObj)
        Dim alDepartmentAllIds As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(alDepartmentAllIds, ErrObj)

        Dim intC As Integer = 0
        Dim intD As Integer = 0

        ' Builds one recipient entry for every company and department combination, starting with
        ' an empty address list. For example, 2 companies and 3 departments give 6 entries,
        ' whether or not any employee belongs to that pair.
        While alCompnayAllIDs.Count > intC
            intD = 0
            While alDepartmentAllIds.Count > intD
                Dim objHead As New DepartmentHeadEmailList
                objHead.CompanyId = DirectCast(alCompnayAllIDs(intC), eTimeTrackLiteLibrary.Data.Common.RecordList).Id
                objHead.DepartmentId = DirectCast(alDepartmentAllIds(intD), eTimeTrackLiteLibrary.Data.Common.RecordList).Id
                objHead.Emails = ""
                HeadEmailList.Add(objHead)
                intD += 1
            End While
            intC += 1
        End While

        'Calculate and Insert Attendance Log in database(summary)
        Dim Dset As DataSet = Nothing


        ' The filter covers every company and department Id loaded above, so the delete below is
        ' scoped to all of them.
        Dim FilterDepartmentCompany As String = GenerateFilterExpression(alCompnayAllIDs, alDepartmentAllIds)

        ' Clears attendance log rows for the date range and filter before the per-employee
        ' recalculation below runs.
        eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterDepartmentCompany, CDate(Fromdate), CDate(Todate), ErrObj)
        If ErrObj.Message <> "" Then

            MessageBox.Show("Error: " & ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        While intemplCount < alEmployeeIds.Count
            Dim StrError As String = ""
            ' An empty string means success. Any non-empty string ends the whole run, and the
            ' employees after it are not processed.
            StrError = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(alEmployeeIds.Item(intemplCount)), CDate(Fromdate), CDate(Todate), Dset, "EmployeeId>0", True, False)
            If StrError <> "" Then
                MessageBox.Show("Error in SendNotification: " + StrError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'check employee details
            Dim eobj As New eTimeTrackLiteLibrary.Data.Master.Employee
            eobj.EmployeeId = CInt(alEmployeeIds.Item(intemplCount))
            ' A fresh ErrObj for each employee keeps one employee's lookup errors from carrying
            ' over to the next.
            ErrObj = New ErrorObj
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsById(eobj, ErrObj)
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDepartmentsList(eobj, ErrObj)

            'check whether recived notification is true or not

            'According to Present Process Separate Department Head Mail with it's comapny and then compare for allow notification for specific employee
            'Need to calculate for specific company and Deppartment


            If eobj.IsRecieveNotification Then
                ' For an employee flagged to receive notifications, each of their departments is
                ' matched to the entry for their company and that department. A valid address is
                ' appended with a trailing comma, and Exit While leaves only the inner search, so
                ' the next department is still handled.
                Dim inti As Integer = 0
                While eobj.EmployeeDepartmentList.Count > inti
                    Dim intj As Integer = 0
                    While HeadEmailList.Count > intj
                        If DirectCast(HeadEmailList(intj), DepartmentHeadEmailList).CompanyId = eobj.CompanyId And DirectCast(HeadEmailList(intj), DepartmentHeadEmailList).DepartmentId = eobj.EmployeeDepartmentList(inti) Then
                            If eTimeTrackLiteLibrary.Utilities.CommonFunctions.IsValidEMailAddress(eobj.Email) Then
                                DirectCast(HeadEmailList(intj), DepartmentHeadEmailList).Emails += eobj.Email & ","
                            End If
                            Exit While
                        End If
                        intj += 1
                    End While
                    inti += 1
                End While
            End If
            intemplCount += 1
        End While

        ErrObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        'Prepare Report Html

        'get all employeeattendance details
        Dim objVwAttendance As New DataView
        ' Absent mode moves the start back one day and ends at yesterday, selecting rows with
        ' Absent>0. For example, a start of the day after the last run becomes the last-run day
        ' itself.
        If IsAbsent Then

            Fromdate = DateAdd(DateInterval.Day, -1, CDate(Fromdate)).ToString("yyyy-MM-dd")
            AbsentFromdate = DateAdd(DateInterval.Day, -1, Now).ToString("yyyy-MM-dd")
            eTimeTrackLiteLibrary.Manage.AttendenceManagement.GetEmployeeAttendenceDetails(CDate(Fromdate), CDate(AbsentFromdate), objVwAttendance, Main.objLoginUser.CompanyIdList, "EmployeeId>0 and Absent>0", Main.objLoginUser.AccessInvisible, ErrObj)
        Else
            ' The end is the current date and time, not midnight. This lets today's date still
            ' pass the day loop's comparison, because each day there starts at midnight.
            AbsentFromdate = Now.ToString
            eTimeTrackLiteLibrary.Manage.AttendenceManagement.GetEmployeeAttendenceDetails(CDate(Fromdate), CDate(AbsentFromdate), objVwAttendance, Main.objLoginUser.CompanyIdList, "EmployeeId>0 and (EarlyBy>0 or LateBy>0)", Main.objLoginUser.AccessInvisible, ErrObj)
        End If
        If ErrObj.Message <> "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf objVwAttendance.Count > 0 Then
            Dim IntC1 As Integer = 0
            Dim IntD1 As Integer = 0
            ' For each company and department pair, the fetched rows are narrowed to that pair,
            ' then walked day by day from the start date to the end date inclusive.
            While alCompnayAllIDs.Count > IntC1
                IntD1 = 0
                While alDepartmentAllIds.Count > IntD1
                    Dim dvEmployeeAttendance As New DataView(objVwAttendance.ToTable, "CompanyId=" & DirectCast(alCompnayAllIDs(IntC1), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & "and DepartmentId=" & DirectCast(alDepartmentAllIds(IntD1), eTimeTrackLiteLibrary.Data.Common.RecordList).Id, "", DataViewRowState.CurrentRows)
                    'Start Date Loop
                    Dim dtFromDate As Date = CDate(Fromdate)
                    While dtFromDate <= CDate(AbsentFromdate)
                        Dim dtAttendanceDate As Date = dtFromDate
                        ' The #yyyy-MM-dd# literal is the DataView date syntax. ToTable copies the
                        ' pair's rows so each day gets its own view.
                        Dim vwEmployeeAttendance As New DataView(dvEmployeeAttendance.ToTable, "AttendanceDate =#" & dtAttendanceDate.ToString("yyyy-MM-dd") & "# ", "", DataViewRowState.CurrentRows)
                        Dim inti As Integer = 0
                        Dim strHtml As String = ""
                        ' A day with no matching rows produces no HTML and no mail.
                        If vwEmployeeAttendance.Count > 0 Then
                            strHtml += "<H3 align=Center>Notification</h3>"
                            strHtml += "<div align=Right>Printed On :" & DateAndTime.Now.ToString("dd-MMM-yyyy HH:mm") & " </div><hr>"
                            strHtml += "<div align=Right>Attendance date : " & dtAttendanceDate.ToString("dd-MMM-yyyy") + "</div>"

                            If (IsAbsent) Then
                                strHtml += "<P> It has been observed from the Attendance Record that Follwing Employees were Absent from the duty unauthorisedly i.e. without permission on below said attendance date.   </P>"
                            Else
                                strHtml += "<P> It has been observed from the Attendance Record that Follwing Employees were  Coming Late or Going Early from the duty unauthorisedly i.e. without permission on below said attendance date.   </P>"
                            End If
                            strHtml += "<P><table border=""1"" style=""font-size: 11px; font-family: Times New Roman;"" cellspacing=""0"" cellpadding=""2"" width=""515px""> "
                            strHtml += "<tr><td>"
                            strHtml += "Employee Code"
                            strHtml += "</td><td>"
                            strHtml += "Employee Name"
                            strHtml += "</td><td>"
                            strHtml += "InTime"
                            strHtml += "</td><td>"
                            strHtml += "OutTime"
                            strHtml += "</td><td>"
                            If (IsAbsent) Then
                                strHtml += "Status"
                                strHtml += "</td></tr>"
                            Else
                                strHtml += "Late By"
                                strHtml += "</td><td>"
                                strHtml += "Early By"
                                strHtml += "</td></tr>"
                            End If

                            While vwEmployeeAttendance.Count > inti
                                strHtml += "<tr><td>"
                                strHtml &= vwEmployeeAttendance.Item(inti).Item("EmployeeCode")
                                strHtml += "</td><td>"
                                strHtml &= vwEmployeeAttendance.Item(inti).Item("EmployeeName")
                                strHtml += "</td><td>"

                                ' A time whose date part is 1900-01-01 is shown as an empty cell;
                                ' any other value is printed as HH:mm. The same rule applies to
                                ' the out time below.
                                If CDate(vwEmployeeAttendance.Item(inti).Item("inTime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                                    strHtml += CDate(vwEmployeeAttendance.Item(inti).Item("inTime")).ToString("HH:mm")
                                Else
                                    strHtml += "&nbsp;"
                                End If
                                strHtml += "</td><td>"
                                If CDate(vwEmployeeAttendance.Item(inti).Item("Outtime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                                    strHtml += CDate(vwEmployeeAttendance.Item(inti).Item("Outtime")).ToString("HH:mm")
                                Else
                                    strHtml += "&nbsp;"
                                End If
                                strHtml += "</td><td>"
                                If Not IsAbsent Then
                                    Dim objFormat As New Utilities.DateFormat
                                    ' LateBy and EarlyBy are read as integer minutes and formatted
                                    ' by ConvertMinuteToProperFormat.
                                    strHtml += objFormat.ConvertMinuteToProperFormat(CInt(vwEmployeeAttendance.Item(inti).Item("LateBy")))
                                    strHtml += "</td><td>"
                                    strHtml += objFormat.ConvertMinuteToProperFormat(CInt(vwEmployeeAttendance.Item(inti).Item("EarlyBy")))
                                    strHtml += "</td></tr>"
                                Else
                                    ' Absent mode has a single Status column filled from
                                    ' StatusCode, so every row has the same number of cells as its
                                    ' header.
                                    strHtml &= vwEmployeeAttendance.Item(inti).Item("StatusCode")
                                    strHtml += "</td></tr>"
                                End If

                                inti += 1
                            End While
                            strHtml += "</table></P>"

                            Dim intj As Integer = 0
                            ' Finds this pair's recipient entry. Its addresses lose the trailing
                            ' comma and are sent as one comma-separated list, so each pair gets at
                            ' most one mail per day.
                            While HeadEmailList.Count > intj
                                If DirectCast(HeadEmailList(intj), DepartmentHeadEmailList).CompanyId = DirectCast(alCompnayAllIDs(IntC1), eTimeTrackLiteLibrary.Data.Common.RecordList).Id And DirectCast(HeadEmailList(intj), DepartmentHeadEmailList).DepartmentId = DirectCast(alDepartmentAllIds(IntD1), eTimeTrackLiteLibrary.Data.Common.RecordList).Id Then
                                    Dim Emails As String = DirectCast(HeadEmailList(intj), DepartmentHeadEmailList).Emails.TrimEnd(","c)
                                    If Trim(Emails) <> "" Then
                                        If IsAbsent Then
                                            Dim err As String
                                            Try
                                                ' If Sendmail throws, the error is shown and the
                                                ' search moves on to the next entry instead of
                                                ' ending.
                                                err = eTimeTrackLiteLibrary.Manage.MailManagement.Sendmail(Emails, "Absentees Notification", strHtml, True, False)
                                            Catch ex As Exception
                                                MessageBox.Show("Error in SendNotification: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                intj += 1
                                                Continue While
                                            End Try
                                            ' A non-empty return string is treated as a send
                                            ' error. It is reported, and the search still ends for
                                            ' this day, so the mail is not retried.
                                            If err <> "" Then
                                                MessageBox.Show("Error in SendNotification: " + err, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            End If
                                            Exit While

                                        Else

                                            Dim err As String
                                            Try
                                                err = eTimeTrackLiteLibrary.Manage.MailManagement.Sendmail(Emails, "Early Going/Late Coming Notification", strHtml, True, False)
                                            Catch ex As Exception
                                                MessageBox.Show("Error in SendNotification: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                intj += 1
                                                Continue While
                                            End Try
                                            If err <> "" Then
                                                MessageBox.Show("Error in SendNotification: " + err, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            End If
                                            Exit While

                                        End If
                                    End If
                                End If
                                intj += 1
                            End While

                        End If


                        ' Advances one day; the loop ends once the date passes the end date.
                        dtFromDate = DateAdd(DateInterval.Day, 1, dtFromDate)
                    End While
                    'Complete the Date loop
                    IntD1 += 1
                End While
                IntC1 += 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' The sync hour, minute and checkbox handlers below also persist the full settings set as soon
    ''' as they change.
    ''' </summary>
    Private Sub drp_SyncUserInfoHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_SyncDateTimeHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_SyncUserInfoMinute_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub drp_SyncDateTimeMinute_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    Private Sub Chk_SyncUserInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub
    Private Sub Chk_SyncTime_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Opens the FTP settings modally, owned by this form.
    ''' </summary>
    Private Sub lnk_FTPSettings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim openFrmFTPSettings As New frmFTPSettings()
        openFrmFTPSettings.Owner = Me
        openFrmFTPSettings.ShowDialog()
    End Sub

    ''' <summary>
    ''' SMS settings cannot be edited from this form; the link only shows a message.
    ''' </summary>
    Private Sub lnkSendAbsentSMS_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSendAbsentSMS.LinkClicked
        MessageBox.Show("Use eTimetracklite main application to update settings.")
    End Sub

    ''' <summary>
    ''' Loads the SMS configuration into the oSMSAlertDetails field. If GetSMSDetails throws, the
    ''' exception is ignored and the field keeps its previous value; if it reports an error through
    ''' ErrObj without throwing, the new object is still assigned.
    ''' </summary>
    Public Sub GetSMSDetails()
        Dim oSMSDetails As New eTimeTrackLiteLibrary.Data.Master.SMSDetails
        Dim ErrObj As New ErrorObj
        Try
            eTimeTrackLiteLibrary.Manage.SMSManagement.GetSMSDetails(oSMSDetails, ErrObj)
            oSMSAlertDetails = oSMSDetails
        Catch ex As Exception

        End Try

    End Sub
End Class
