' Runs the scheduled absence and late/early email jobs and handles the main form's scheduling
' controls. Each job reads its last-run date back from a link label, starts from the day after it,
' and calls SendNotification or SendNotificationEmployee. Only when that returns True is the run
' time written to the app config and the label, through the UI thread. SendNotification
' recalculates attendance, gathers recipient addresses per company and department pair, and mails
' one HTML table per pair and attendance date. The checkbox, dropdown and date-picker handlers
' persist the schedule through SaveSettings.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports ExchangeServerDemo
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Imports System.Web.Services
Imports System.Configuration

Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Threading


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Global Variables "

#End Region

#Region " Notification Jobs "

    ''' <summary>
    ''' Records a finished late/early employee run. When called from a worker thread it re-enters
    ''' itself through Invoke, so the config write and the label update both run on the UI thread,
    ''' and the caller waits until they are done. The label is rebuilt from the stored app setting
    ''' in the same "Last Run:" plus "yyyy-MM-dd HH:mm" form that the Sync functions parse.
    ''' </summary>
    Public Sub UpdateEmployeeSendLateEarlyEmailFlag()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateEmployeeSendLateEarlyEmailFlag))
        Else
            Me.UpdateConfigFile("LastSentLateEarlyEamilEmployeeDate", Now().ToString("yyyy-MM-dd HH:mm"))
            lnkSendLateEarlyEmailEmployee.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentLateEarlyEamilEmployeeDate")
            ' Lets the label repaint at once while the job is still going.
            Application.DoEvents()
        End If
    End Sub

    Public Function SyncEmployeeSendLateEarlyEmail() As Boolean
        ' The label text must be "Last Run:" followed by a date in "yyyy-MM-dd" form, or CDate
        ' throws. With a last run on day 5 at 14:30, Mid keeps the first 10 characters, which is
        ' day 5, and one day is added, so the job starts from day 6.
        Dim l_Fromdate As String = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendLateEarlyEmailEmployee.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        Return SendNotificationEmployee(False, l_Fromdate)
    End Function

    ''' <summary>
    ''' Must run on a dedicated thread, because it ends by aborting the thread it runs on. The
    ''' running flag is cleared just before that abort.
    ''' </summary>
    Private Sub SendAbsentEmailNotification()
        SendAbsentEmailNotificationRunning = True
        ' SyncSendAbsentEmail returns False when SendNotification stopped on an error or a send
        ' failed, and the last-run date is then kept.
        If SyncSendAbsentEmail() Then
            UpdateSendAbsentEmailFlag()
        End If
        SendAbsentEmailNotificationRunning = False
        ' Raises ThreadAbortException on the current thread, so nothing after this line runs.
        Thread.CurrentThread.Abort()
    End Sub

    ''' <summary>
    ''' Same UI-thread marshalling as UpdateEmployeeSendLateEarlyEmailFlag, for the department-head
    ''' absence job.
    ''' </summary>
    Public Sub UpdateSendAbsentEmailFlag()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateSendAbsentEmailFlag))
        Else
            Me.UpdateConfigFile("LastSentAbsentEamilDate", Now().ToString("yyyy-MM-dd HH:mm"))
            lnkSendAbsentEmail.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentAbsentEamilDate")
            Application.DoEvents()
        End If
    End Sub

    Public Function SyncSendAbsentEmail() As Boolean
        ' Sends the day after the last run. SendNotification then steps back one day for absences,
        ' so the last run's day is covered again.
        Dim l_Fromdate As String = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendAbsentEmail.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        Return SendNotification(True, l_Fromdate)
    End Function

    ''' <summary>
    ''' Employee absence job. It follows the same thread and flag rules as
    ''' SendAbsentEmailNotification, and the last-run date moves forward only on a True result.
    ''' </summary>
    Private Sub SendEmployeeAbsentEmailNotification()
        SendEmployeeAbsentEmailNotificationRunning = True
        If SyncEmployeeSendAbsentEmail() Then
            UpdateEmployeeSendAbsentEmailFlag()
        End If
        SendEmployeeAbsentEmailNotificationRunning = False
        Thread.CurrentThread.Abort()
    End Sub

    ''' <summary>
    ''' Marshals to the UI thread before writing the employee absence last-run setting and label.
    ''' </summary>
    Public Sub UpdateEmployeeSendAbsentEmailFlag()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateEmployeeSendAbsentEmailFlag))
        Else
            Me.UpdateConfigFile("LastSentAbsentEamilEmployeeDate", Now().ToString("yyyy-MM-dd HH:mm"))
            lnkSendAbsentEmailEmployee.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentAbsentEamilEmployeeDate")
            Application.DoEvents()
        End If
    End Sub

    Public Function SyncEmployeeSendAbsentEmail() As Boolean
        ' Parses the label into a from-date the same way as SyncEmployeeSendLateEarlyEmail, so the
        ' same label format rule applies.
        Dim l_Fromdate As String = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendAbsentEmailEmployee.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        Return SendNotificationEmployee(True, l_Fromdate)
    End Function

#End Region
  
#Region " Form Events "

#Region " Logoff the Application "
    Private Sub btn_LogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LogOff.Click
        ' The form is disposed and closed, and then the login form's default instance is shown
        ' again.
        Me.Dispose(True)
        Me.Close()
        frmLogin.Visible = True
    End Sub
#End Region

#Region " Toggle Auto Start of Application "
    Private Sub Chk_AutoStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_AutoStart.CheckedChanged
        ' Opens the executable's own config file rather than a per-user one.
        Dim cfgFile As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)

        ' CheckState is stored as its integer value: 0 for Unchecked, 1 for Checked, 2 for
        ' Indeterminate. The AutoStart key must already exist, because the Settings indexer
        ' returns Nothing for a missing key.
        cfgFile.AppSettings.Settings("AutoStart").Value = CStr(CInt(Chk_AutoStart.CheckState))

        cfgFile.Save(System.Configuration.ConfigurationSaveMode.Modified)
        ' Saves only the changed sections, then has the library reload the app settings.
        eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()
    End Sub

#End Region

#Region " lnk Links Handling "

    Private Sub lnkExportDeviceLogs_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkExportDeviceLogs.LinkClicked
        ' Opens the date picker at the cursor with the current hour:minute selection and the link
        ' label it should update. The modal dialog returns before SaveSettings stores the result.
        Dim oDatePickerForm As New lorbeLia.frmDatePicker
        oDatePickerForm.Location = MousePosition
        ' CStr turns a missing hour selection into an empty string, but the minute dropdown still
        ' needs a selected item, because ToString on Nothing throws.
        oDatePickerForm.HourMinuteValue = CStr(drp_DeviceLogsHour.SelectedItem) & ":" & drp_DeviceLogsMin.SelectedItem.ToString
        oDatePickerForm.mTargetlnkLabel = lnkExportDeviceLogs
        oDatePickerForm.ShowDialog()
        SaveSettings()
    End Sub

    Private Sub lnkExportAttLogs_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkExportAttLogs.LinkClicked
        Dim oDatePickerForm As New lorbeLia.frmDatePicker
        oDatePickerForm.Location = MousePosition
        ' Both the hour and the minute dropdowns need a selected item here, because each is read
        ' with ToString.
        oDatePickerForm.HourMinuteValue = drp_AttLogsHour.SelectedItem.ToString & ":" & drp_AttLogsMin.SelectedItem.ToString
        oDatePickerForm.mTargetlnkLabel = lnkExportAttLogs
        oDatePickerForm.ShowDialog()
        SaveSettings()
    End Sub

    Private Sub lnkSendLateEarlyEmail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSendLateEarlyEmail.LinkClicked
        Dim oDatePickerForm As New lorbeLia.frmDatePicker
        oDatePickerForm.Location = MousePosition
        oDatePickerForm.mTargetlnkLabel = lnkSendLateEarlyEmail
        ' The picker receives the manager late/early schedule time and writes back into
        ' lnkSendLateEarlyEmail.
        oDatePickerForm.HourMinuteValue = drp_SendEarlyLateEmailHour.SelectedItem.ToString & ":" & drp_SendEarlyLateEmailMin.SelectedItem.ToString
        oDatePickerForm.ShowDialog()
        SaveSettings()
    End Sub


    Private Sub lnkSendAbsentEmail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSendAbsentEmail.LinkClicked
        Dim oDatePickerForm As New lorbeLia.frmDatePicker
        oDatePickerForm.Location = MousePosition
        oDatePickerForm.mTargetlnkLabel = lnkSendAbsentEmail
        ' The picker receives the absence schedule time and writes back into lnkSendAbsentEmail.
        oDatePickerForm.HourMinuteValue = drp_SendAbsentEmailHour.SelectedItem.ToString() & ":" & drp_SendAbsentEmailMin.SelectedItem.ToString
        oDatePickerForm.ShowDialog()
        SaveSettings()
    End Sub

#End Region

#Region " Save Application Settings "

    ''' <summary>
    ''' This handler and the ones below persist every checkbox or dropdown change immediately.
    ''' Several are shared by a manager control and its employee counterpart.
    ''' </summary>
    Private Sub Chk_SendAbsentNotification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SendAbsentNotification.CheckedChanged, chk_AbsentMailToEmp.CheckedChanged
        SaveSettings()
    End Sub

    Private Sub Chk_ExportAttLogs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ExportAttLogs.CheckedChanged
        SaveSettings()
    End Sub

    Private Sub Chk_ExportDeviceLogs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ExportDeviceLogs.CheckedChanged
        SaveSettings()
    End Sub

    Private Sub drp_SendAbsentEmailHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SendAbsentEmailHour.SelectedIndexChanged, drp_AbsentEmployeeHour.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_SendAbsentEmailMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SendAbsentEmailMin.SelectedIndexChanged, drp_AbsentEmployeeMinute.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_SendEarlyLateEmailMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SendEarlyLateEmailMin.SelectedIndexChanged, drp_LateEarlyEmployeeMinute.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_SendEarlyLateEmailHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SendEarlyLateEmailHour.SelectedIndexChanged, drp_LateEarlyEmployeeHour.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_AttLogsHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_AttLogsHour.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_AttLogsMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_AttLogsMin.SelectedIndexChanged
        SaveSettings()
    End Sub


    Private Sub drp_DeviceLogsMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DeviceLogsMin.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_DeviceLogsHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DeviceLogsHour.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub Chk_SendLateEarlyNotification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SendLateEarlyNotification.CheckedChanged, chk_SendLateEarlyMailToEmp.CheckedChanged
        SaveSettings()
    End Sub


    Private Sub lnkTargetdirectorySettings_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTargetdirectorySettings.LinkClicked
        ' The dialog is owned by this form, so it stays in front of it while it is open.
        Dim frmSettings As New frmTragetDirectorySettings
        frmSettings.Owner = Me
        frmSettings.ShowDialog()

    End Sub


#End Region

#End Region
#Region " Methods "

    ''' <summary>
    ''' Builds a DataView-style condition from the Id of each RecordList in the two lists. With
    ''' departments 4 and 7 and company 2, the result is " DepartmentId In(4,7) and  CompanyId
    ''' In(2)". Every item must be a Common.RecordList, or the CType cast throws.
    ''' </summary>
    Private Function GenerateFilterExpression(ByVal CompanyID As ArrayList, ByVal DepartmentID As ArrayList) As String
        Dim strCondition As String = ""
        Dim i As Integer
        If DepartmentID.Count <> 0 Then
            i = 0
            Dim l_DeptIdStr As String = ""
            While (DepartmentID.Count > i)
                l_DeptIdStr = l_DeptIdStr & (CType(DepartmentID(i), Common.RecordList).Id) & ","
                i = i + 1
            End While
            ' Drops the trailing comma. The Count check above guarantees at least one id, so the
            ' string is never empty here.
            l_DeptIdStr = l_DeptIdStr.Substring(0, l_DeptIdStr.Length - 1)
            strCondition = strCondition & " DepartmentId In(" & l_DeptIdStr & ") and "
        End If
        Dim j As Integer
        If CompanyID.Count <> 0 Then
            Dim l_CompIdStr As String = ""
            ' j starts at the default Integer value of 0.
            While (CompanyID.Count > j)
                l_CompIdStr = l_CompIdStr & (CType(CompanyID(j), Common.RecordList).Id) & ","
                j = j + 1
            End While
            l_CompIdStr = l_CompIdStr.Substring(0, l_CompIdStr.Length - 1)
            strCondition = strCondition & " CompanyId In(" & l_CompIdStr & ")"
        End If
        ' When only departments are given, the text ends with "and ". Those four characters are
        ' removed, so departments 4 and 7 alone give " DepartmentId In(4,7) ". Two empty lists
        ' give "".
        If (strCondition <> "") Then
            Dim startIndex As Integer = strCondition.Length - 4
            Dim ValueToRemove As String = ""
            ValueToRemove = strCondition.Substring(startIndex, 4)
            If (ValueToRemove = "and ") Then
                strCondition = strCondition.Remove(strCondition.Length - 4, 4)
            End If
        End If
        Return strCondition
    End Function
    ''' <summary>
    ''' Wraps a ready comma-separated company id string in a CompanyId In() condition. An empty
    ''' string gives "".
    ''' </summary>
    Private Function GenerateFilterExpression1(ByVal CompanyID As String) As String
        Dim strCondition As String = ""
       
        If CompanyID.Length <> 0 Then
            Dim l_CompIdStr As String = ""
           
            l_CompIdStr = CompanyID

            strCondition = strCondition & " CompanyId In(" & l_CompIdStr & ")"
        End If
        If (strCondition <> "") Then
            Dim startIndex As Integer = strCondition.Length - 4
            Dim ValueToRemove As String = ""
            ValueToRemove = strCondition.Substring(startIndex, 4)
            If (ValueToRemove = "and ") Then
                strCondition = strCondition.Remove(strCondition.Length - 4, 4)
            End If
        End If
        Return strCondition
    End Function
    ''' <summary>
    ''' Recalculates attendance from Fromdate through today for every employee of the logged-in
    ''' user's companies. It collects the addresses of employees flagged to receive notifications,
    ''' grouped by company and department. It then emails, per pair and per date, a table of the
    ''' absent rows (IsAbsent) or the late/early rows. It returns False when calculation stops on an
    ''' error or any send fails.
    ''' </summary>
    Private Function SendNotification(ByVal IsAbsent As Boolean, ByVal Fromdate As String) As Boolean
        ' l_Todate starts as yesterday and is reassigned below. ToTodate, which is today, bounds
        ' the recalculation.
        Dim l_Todate As String = DateAdd(DateInterval.Day, -1, Now()).ToString("yyyy-MM-dd")
        Dim ToTodate As String = Now().ToString("yyyy-MM-dd")
        Dim arrEmployees As New ArrayList
        Dim l_ErrorObj As Common.ErrorObj
        ' Employee ids are loaded in ascending order for the companies the user may see.
        Manage.EmployeeManagement.GetEmployeeIdList(arrEmployees, Main.objLoginUser.CompanyIdList, "EmployeeId>0", " asc")
        l_ErrorObj = New Common.ErrorObj
        Dim i As Integer = 0
        Dim arr As New ArrayList
        Dim arrCompanyList As New ArrayList
        Manage.CompanyManagement.GetCompanyNamesList(arrCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, l_ErrorObj)
        Dim arrDepartmentList As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(arrDepartmentList, l_ErrorObj)
        Dim j As Integer = 0
        Dim K As Integer = 0
        Dim m_DepartmentHeadEmailList As DepartmentHeadEmailList
        ' One DepartmentHeadEmailList is created per company and department combination, so 2
        ' companies and 3 departments give 6 entries, each with an empty address list.
        For j = 0 To arrCompanyList.Count - 1
            For K = 0 To arrDepartmentList.Count - 1

                m_DepartmentHeadEmailList = New DepartmentHeadEmailList
                m_DepartmentHeadEmailList.CompanyId = (CType(arrCompanyList(j), Common.RecordList).Id)
                m_DepartmentHeadEmailList.DepartmentId = (CType(arrDepartmentList(K), Common.RecordList).Id)
                m_DepartmentHeadEmailList.Emails = ""
                arr.Add(m_DepartmentHeadEmailList)
            Next
        Next
        Dim l_DataSet As DataSet = Nothing
        Dim FilterExp As String
        ' The filter covers every listed company and department, so the delete below spans all of
        ' them.
        FilterExp = GenerateFilterExpression(arrCompanyList, arrDepartmentList)
        ' Absences are reported from the day before Fromdate, the last run's day, which was not
        ' over at that run, so that day is recalculated too.
        If (IsAbsent = True) Then Fromdate = DateAdd(DateInterval.Day, -1, CDate(Fromdate)).ToString("yyyy-MM-dd")
        ' Stored attendance in the range is deleted before each employee is recalculated. If the
        ' delete fails, nothing is recalculated or mailed.
        Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExp, CDate(Fromdate), CDate(ToTodate), l_ErrorObj)
        If (l_ErrorObj.Message <> "") Then
            MessageBox.Show("Error: " & l_ErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        While (i < arrEmployees.Count)
            Dim CalcMessage As String = ""
            ' A non-empty message from any single employee stops the whole run and returns False,
            ' leaving the later employees uncalculated and no mail sent.
            CalcMessage = CalculateAttendenceManagement.CalculateEmployeeAttendance(arrEmployees(i), Fromdate, ToTodate, l_DataSet, "EmployeeId>0", True, False)


            If CalcMessage <> "" Then
                MessageBox.Show("Error in SendNotification: " & CalcMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            'Get Department & Company of the employee

            Dim objEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
            objEmployee.EmployeeId = arrEmployees(i)
            l_ErrorObj = New Common.ErrorObj
            Manage.EmployeeManagement.GetEmployeeDetailsById(objEmployee, l_ErrorObj)
            Manage.EmployeeManagement.GetEmployeeDepartmentsList(objEmployee, l_ErrorObj)
            ' Employees marked to receive notifications act as recipients: their address is
            ' appended to the entry for each of their departments within their own company, but
            ' only if it is a valid address.
            If (objEmployee.IsRecieveNotification) Then
                For iDepartment As Integer = 0 To objEmployee.EmployeeDepartmentList.Count - 1
                    For iHeadList As Integer = 0 To arr.Count - 1

                        If ((CType(arr(iHeadList), DepartmentHeadEmailList).CompanyId = objEmployee.CompanyId) And CType(arr(iHeadList), DepartmentHeadEmailList).DepartmentId = objEmployee.EmployeeDepartmentList.Item(iDepartment)) Then
                            If Utilities.CommonFunctions.IsValidEMailAddress(objEmployee.Email) Then
                                CType(arr(iHeadList), DepartmentHeadEmailList).Emails = CType(arr(iHeadList), DepartmentHeadEmailList).Emails & objEmployee.Email & ","
                            End If
                            ' Each company and department pair appears once in arr, so the search
                            ' stops at the first match.
                            Exit For
                        End If

                    Next
                Next
            End If
            i = i + 1
        End While

        'Show the employees which are all absent, come late, go early, the reports will be sent department head wise

        l_ErrorObj = New Common.ErrorObj
        Dim l_DataView As New DataView
        If (IsAbsent = True) Then
            ' For absences the start was moved back one day above and the end stops at yesterday,
            ' so today's unfinished day is never reported. After a last run on day 5, a run on
            ' day 6 recalculates from day 5 and reports day 5 only.
            l_Todate = DateAdd(DateInterval.Day, -1, Now()).ToString("yyyy-MM-dd")
            Manage.AttendenceManagement.GetEmployeeAttendenceDetails(CDate(Fromdate), CDate(l_Todate), l_DataView, Main.objLoginUser.CompanyIdList, "EmployeeId>0 and Absent>0", Main.objLoginUser.AccessInvisible, l_ErrorObj)
        Else
            ' Late/early keeps Fromdate unshifted and ends at the current moment, so today's
            ' partial day is included. After a last run on day 5, a run on day 6 reports day 6
            ' only.
            l_Todate = Now().ToString()
            Manage.AttendenceManagement.GetEmployeeAttendenceDetails(CDate(Fromdate), CDate(l_Todate), l_DataView, Main.objLoginUser.CompanyIdList, "EmployeeId>0 and (EarlyBy>0 or LateBy>0)", Main.objLoginUser.AccessInvisible, l_ErrorObj)
        End If
        If (l_ErrorObj.Message <> "") Then
            MessageBox.Show(l_ErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' With no matching rows, no mail is sent and True lets the caller advance the last-run
        ' date.
        If (l_DataView.Count <= 0) Then
            Return True
        End If

        Dim m As Integer = 0
        Dim K1 As Integer = 0
        For m = 0 To arrCompanyList.Count - 1
            For K1 = 0 To arrDepartmentList.Count - 1
                ' Narrows the fetched rows to one company and department pair. Dates are then
                ' walked one day at a time, and days with no rows send nothing.
                Dim dv_Department As New DataView(l_DataView.ToTable, "CompanyId=" & CType(arrCompanyList(m), Common.RecordList).Id & "and DepartmentId=" & CType(arrDepartmentList(K1), Common.RecordList).Id, "", DataViewRowState.CurrentRows)
                Dim dtAttendanceDate As Date = CDate(Fromdate)
                ' dtAttendanceDate starts at midnight of Fromdate. The late/early end includes the
                ' current time, so today is still covered.
                While (dtAttendanceDate <= CDate(l_Todate))
                    Dim index As Integer = 0
                    Dim szMessageBody As String = ""
                    ' Selects the rows for this single attendance date, giving one mail body per
                    ' pair and per date.
                    Dim dv_ForMailBody As New DataView(dv_Department.ToTable, "AttendanceDate =#" & dtAttendanceDate.ToString("yyyy-MM-dd") & "# ", "", DataViewRowState.CurrentRows)
                    If (dv_ForMailBody.Count > 0) Then
                        szMessageBody = szMessageBody & "<H3 align=Center>Notification</h3>"
                        ' The printed-on stamp is taken again for each date, so it is the time the
                        ' body was built.
                        szMessageBody = szMessageBody & "<div align=Right>Printed On :" & Now().ToString("dd-MMM-yyyy HH:mm") & " </div><hr>"
                        szMessageBody = szMessageBody & "<div align=Right>Attendance date : " & dtAttendanceDate.ToString("dd-MMM-yyyy") & "</div>"
                        If (IsAbsent = True) Then
                            szMessageBody = szMessageBody & "<P> It has been observed from the Attendance Record that Follwing Employees were Absent from the duty unauthorisedly i.e. without permission on below said attendance date.   </P>"
                        Else
                            szMessageBody = szMessageBody & "<P> It has been observed from the Attendance Record that Follwing Employees were  Coming Late or Going Early from the duty unauthorisedly i.e. without permission on below said attendance date.   </P>"
                        End If
                        szMessageBody = szMessageBody & "<P><table border=""1"" style=""font-size: 11px; font-family: Times New Roman;"" cellspacing=""0"" cellpadding=""2"" width=""515px""> "
                        szMessageBody = szMessageBody & "<tr><td>"
                        szMessageBody = szMessageBody & "Employee Code"
                        szMessageBody = szMessageBody & "</td><td>"
                        szMessageBody = szMessageBody & "Employee Name"
                        szMessageBody = szMessageBody & "</td><td>"
                        szMessageBody = szMessageBody & "InTime"
                        szMessageBody = szMessageBody & "</td><td>"
                        szMessageBody = szMessageBody & "OutTime"
                        szMessageBody = szMessageBody & "</td><td>"
                        If (IsAbsent = False) Then
                            szMessageBody = szMessageBody & "Late By"
                            szMessageBody = szMessageBody & "</td><td>"
                            szMessageBody = szMessageBody & "Early By"
                            szMessageBody = szMessageBody & "</td></tr>"
                        Else
                            szMessageBody = szMessageBody & "Status"
                            szMessageBody = szMessageBody & "</td></tr>"
                        End If

                        While (dv_ForMailBody.Count > index)
                            szMessageBody = szMessageBody & "<tr><td>"
                            szMessageBody = szMessageBody & (dv_ForMailBody(index)("EmployeeCode"))
                            szMessageBody = szMessageBody & "</td><td>"
                            szMessageBody = szMessageBody & (dv_ForMailBody(index)("EmployeeName"))
                            szMessageBody = szMessageBody & "</td><td>"
                            ' An in-time whose date part equals this marker is shown as an empty
                            ' cell rather than a time. The out-time below is treated the same way.
                            If (CDate(dv_ForMailBody(index)("inTime")).ToString("yyyy-MM-dd") <> "1900-01-01") Then
                                szMessageBody = szMessageBody & CDate(dv_ForMailBody(index)("inTime")).ToString("HH:mm")
                            Else
                                szMessageBody = szMessageBody & "&nbsp;"
                            End If
                            szMessageBody = szMessageBody & "</td><td>"
                            If (CDate(dv_ForMailBody(index)("Outtime")).ToString("yyyy-MM-dd") <> "1900-01-01") Then
                                szMessageBody = szMessageBody & CDate(dv_ForMailBody(index)("Outtime")).ToString("HH:mm")
                            Else
                                szMessageBody = szMessageBody & "&nbsp;"
                            End If
                            szMessageBody = szMessageBody & "</td><td>"
                            If (IsAbsent = False) Then
                                Dim oDateFormat As New DateFormat
                                ' LateBy and EarlyBy values are formatted through
                                ' DateFormat.ConvertMinuteToProperFormat.
                                szMessageBody = szMessageBody & oDateFormat.ConvertMinuteToProperFormat(dv_ForMailBody(index)("LateBy"))
                                szMessageBody = szMessageBody & "</td><td>"
                                szMessageBody = szMessageBody & oDateFormat.ConvertMinuteToProperFormat(dv_ForMailBody(index)("EarlyBy"))
                                szMessageBody = szMessageBody & "</td></tr>"
                            Else
                                szMessageBody = szMessageBody & dv_ForMailBody(index)("StatusCode")
                                szMessageBody = szMessageBody & "</td></tr>"

                            End If
                            index = index + 1
                        End While
                        szMessageBody = szMessageBody & "</table></P>"
                        ' Finds the address list of the current pair. Pairs with no collected
                        ' addresses are skipped for every date.
                        For i1 As Integer = 0 To arr.Count - 1
                            If (CType(arr(i1), DepartmentHeadEmailList).CompanyId = CType(arrCompanyList(m), Common.RecordList).Id And CType(arr(i1), DepartmentHeadEmailList).DepartmentId = CType(arrDepartmentList(K1), Common.RecordList).Id) Then
                                Dim szMailId As String
                                Dim aus As Char() = {","c}
                                Dim strM As String
                                strM = CType(arr(i1), DepartmentHeadEmailList).Emails
                                ' Removes the trailing comma, so "a@x,b@x," becomes "a@x,b@x" and
                                ' is sent as a single comma-separated recipient string.
                                szMailId = strM.TrimEnd(aus)
                                If (Trim(szMailId) <> "") Then
                                    If IsAbsent = True Then
                                        Try
                                            Dim szMessage As String = MailManagement.Sendmail(szMailId, "Absentees Notification", szMessageBody, True, False)
                                            ' Sendmail reports failure through a non-empty
                                            ' returned message. It is shown and stored, so the run
                                            ' ends up returning False while the loop carries on
                                            ' with later dates and pairs.
                                            If szMessage <> "" Then MessageBox.Show("Error in SendNotification: " + szMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : l_ErrorObj.Message = szMessage
                                        Catch ex As Exception
                                            ' A failed send skips that pair for this date with no
                                            ' retry. The error is kept, so the caller keeps the
                                            ' last-run date.
                                            l_ErrorObj.Message = ex.Message
                                            Continue For
                                        End Try
                                    Else
                                        Try
                                            Dim szMessage As String = MailManagement.Sendmail(szMailId, "Early Going/Late Coming Notification", szMessageBody, True, False)
                                            If szMessage <> "" Then MessageBox.Show("Error in SendNotification: " + szMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : l_ErrorObj.Message = szMessage
                                        Catch ex As Exception
                                            l_ErrorObj.Message = ex.Message
                                            Continue For
                                        End Try

                                    End If
                                    ' One mail has been sent for this pair and date, so the rest
                                    ' of arr is not searched.
                                    Exit For
                                End If

                            End If
                        Next
                    End If
                    dtAttendanceDate = DateAdd(DateInterval.Day, 1, dtAttendanceDate)

                End While

            Next
        Next
        ' True only if no send failure was recorded after the lookups finished.
        Return l_ErrorObj.Message = ""
    End Function
    ''' <summary>
    ''' This handler and the ones below store the user info and clock sync schedule changes
    ''' immediately.
    ''' </summary>
    Private Sub drp_SyncUserInfoHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SyncUserInfoHour.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_SyncDateTimeHour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SyncDateTimeHour.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_SyncUserInfoMinute_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SyncUserInfoMinute.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub drp_SyncDateTimeMinute_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_SyncDateTimeMinute.SelectedIndexChanged
        SaveSettings()
    End Sub

    Private Sub Chk_SyncUserInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SyncUserInfo.CheckedChanged
        SaveSettings()
    End Sub

    Private Sub Chk_SyncTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SyncTime.CheckedChanged
        SaveSettings()
    End Sub

    Private Sub lnk_FTPSettings_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_FTPSettings.LinkClicked
        ' Opens the FTP settings dialog modally, owned by this form.
        Dim frmSettings As New frmFTPSettings
        frmSettings.Owner = Me
        frmSettings.ShowDialog()

    End Sub

    Private Sub lnkSendAbsentSMS_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSendAbsentSMS.LinkClicked
        ' The SMS link only points the user to the other application and changes nothing here.
        MessageBox.Show("Use eTimetracklite main application to update settings.")
    End Sub


    ''' <summary>
    ''' Loads the SMS settings into oSMSAlertDetails. The assignment comes after the call, so an
    ''' exception leaves the field as it was. The ErrorObj result is not read.
    ''' </summary>
    Public Sub GetSMSDetails()
        Dim l_oSMSDetails As New eTimeTrackLiteLibrary.Data.Master.SMSDetails
        Dim l_ErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Try
            eTimeTrackLiteLibrary.Manage.SMSManagement.GetSMSDetails(l_oSMSDetails, l_ErrorObj)
            oSMSAlertDetails = l_oSMSDetails
        Catch ex As Exception

        End Try
    End Sub


#End Region

End Class
