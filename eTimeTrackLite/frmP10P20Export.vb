' Exports approved attendance punches for a chosen date range as plain text lines, writing one
' file per day with a P10 or P20 code for each punch's direction. Clicking export first
' recalculates attendance for every employee, which drives the first half of the progress bar. It
' then builds a filter, fetches the logs, and walks the range one day at a time, which drives the
' second half. The form fields Fromdate, Todate, FilterExpression and the progress values are
' shared across the steps. Fromdate and Todate must be set, and FilterExpression reset, before
' DateWiseFilterExpression appends to the filter.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Utilities


Public Class frmP10P20Export
    ''' <summary>
    ''' Share of the progress bar added per step: per employee during calculation, then per day
    ''' during export.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Row filter for the log query; it is reset on every export click, then extended by
    ''' DateWiseFilterExpression.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Dates are kept as yyyy-MM-dd strings and converted back with CDate or CType wherever a Date
    ''' is needed.
    ''' </summary>
    Dim Fromdate As String
    Dim Todate As String

    ''' <summary>
    ''' Runs the whole export: it checks the target folder, recalculates attendance, fetches the
    ''' filtered logs and writes each day's file. It shows success only when at least one log
    ''' matched.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click
        Dim tmppath As String
        Dim rowcnt As Integer
        Dim sw As System.IO.StreamWriter
        Dim dtViewToExport As DataView
        Dim ErrorObj As Data.Common.ErrorObj
        Dim dtView As DataView
        Dim TmpDateStr As String
        ' A punch's AttDirection value is preferred; the device's Direction column is used only
        ' when AttDirection is neither "in" nor "out".
        Const AttColumnName As String = "AttDirection"
        Const SAPPunchIN As String = "P10"
        Const SAPPunchOut As String = "P20"
        Dim EmployeeCodeInoutFormat As String
        Dim EmployeeCodeInDevicevalue As String
        Dim EmployeeCodevalue As String
        Dim EmployeeCodeInDevicevalueInoutFormat As String
        Dim SecondaryAttCompCodeSnamevalue As String
        

        Fromdate = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        Todate = Dtp_Todate.Value.ToString("yyyy-MM-dd")

        dtView = New DataView
        ErrorObj = New Data.Common.ErrorObj


        If Trim(txt_filepath.Text) = "" Then
            MessageBox.Show("Please Specify Backup Path", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        'Calculate Attendence Before Export 
        calculateAttendance(Fromdate, Todate, "EmployeeId>0")

        ' Keeps only rows that carry some direction; assigning here instead of appending stops
        ' filters from earlier clicks piling up.
        FilterExpression = "(AttDirection<>'' or Direction<>'')"

        DateWiseFilterExpression()
        Manage.ManualEntryManagement.GetEmployeeLogsForCustomExport(dtView, Main.objLoginUser.CompanyIdList, FilterExpression, ErrorObj, Fromdate, Todate)

        If ErrorObj.Message <> "" Then
            MessageBox.Show(ErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If dtView.Count > 0 Then
            ' Spreads the remaining 50 percent over the days. For example, a range ten days apart
            ' gives 5 per day. Because the loop includes both end days, the cap below stops the
            ' bar passing 100.
            ProgressBarIncrementValue = 50 / Math.Abs(DateDiff(DateInterval.Day, CDate(Fromdate), CDate(Todate)))


            Dim TodateDate As Date
            ' Despite its name, this is the day cursor; it starts at Fromdate and moves forward
            ' one day per pass.
            TodateDate = CDate(Fromdate)
            While CDate(Todate) >= TodateDate
                Dim dtLogs As DataTable
                Dim dvfilterLogs As DataView
                dtLogs = dtView.ToTable
                ' Narrows a fresh copy of the logs to the current day, from midnight to 23:59:59,
                ' in time order, so each file lists its punches chronologically.
                dvfilterLogs = New DataView(dtLogs, "logDate >=#" & TodateDate.ToString("yyyy-MM-dd") & " 00:00# and logDate <= #" & TodateDate.ToString("yyyy-MM-dd") & " 23:59:59#", "logDate asc", DataViewRowState.CurrentRows)

                If dvfilterLogs.Count > 0 Then
                    rowcnt = 0
                    ' The file name is the day formatted with the pattern picked in the format
                    ' list. For example, yyyyMMdd gives an eight-digit name.
                    TmpDateStr = TodateDate.ToString(Trim(drp_FileFormat.Text))
                    tmppath = txt_filepath.Text & "\" & TmpDateStr
                    ' File.CreateText replaces any file of the same name, so re-exporting a day
                    ' overwrites it. No file is created for days without logs.
                    sw = System.IO.File.CreateText(tmppath & "." & Txt_fileextn.Text)
                    Try

                    While dvfilterLogs.Count > rowcnt
                        SecondaryAttCompCodeSnamevalue = dvfilterLogs(rowcnt).Item("DeviceSName").ToString()
                        EmployeeCodeInDevicevalue = dvfilterLogs(rowcnt).Item("EmployeeCodeInDevice").ToString()
                        EmployeeCodevalue = dvfilterLogs(rowcnt).Item("EmployeeCode").ToString()
                        ' The device code is read a second time so the value appended at the end
                        ' of the line keeps its stored length.
                        EmployeeCodeInDevicevalueInoutFormat = dvfilterLogs(rowcnt).Item("EmployeeCodeInDevice").ToString()
                        EmployeeCodeInoutFormat = ""
                        ' Replaces DBNull with an empty string so the string comparisons below do
                        ' not fail on punches without an attendance direction.
                        If IsDBNull(dvfilterLogs(rowcnt).Item(AttColumnName)) Then
                            dvfilterLogs(rowcnt).Item(AttColumnName) = ""
                        End If

                        ' If neither column says "in" or "out", the line starts with no direction
                        ' code.
                        If dvfilterLogs(rowcnt).Item(AttColumnName) = "in" Then
                            EmployeeCodeInoutFormat = SAPPunchIN
                        ElseIf dvfilterLogs(rowcnt).Item(AttColumnName) = "out" Then
                            EmployeeCodeInoutFormat = SAPPunchOut
                        ElseIf Trim(dvfilterLogs(rowcnt).Item("Direction")) <> "" Then
                            If dvfilterLogs(rowcnt).Item("Direction") = "in" Then
                                EmployeeCodeInoutFormat = SAPPunchIN
                            ElseIf dvfilterLogs(rowcnt).Item("Direction") = "out" Then
                                EmployeeCodeInoutFormat = SAPPunchOut
                            End If
                        End If

                        ' The device short name field is four characters, and longer names are cut
                        ' to their first four characters.
                        If SecondaryAttCompCodeSnamevalue.Length() > 4 Then
                            SecondaryAttCompCodeSnamevalue = SecondaryAttCompCodeSnamevalue.Substring(0, 4)
                        ElseIf SecondaryAttCompCodeSnamevalue.Length() < 4 Then
                            CommonFunctions.PrefixZeroInString(SecondaryAttCompCodeSnamevalue, 4)
                        End If

                        ' Employee codes are held to eight characters, and longer codes lose their
                        ' trailing characters.
                        If EmployeeCodeInDevicevalue.Length() > 8 Then
                            EmployeeCodeInDevicevalue = EmployeeCodeInDevicevalue.Substring(0, 8)
                        ElseIf EmployeeCodeInDevicevalue.Length() < 8 Then
                            CommonFunctions.PrefixZeroInString(EmployeeCodeInDevicevalue, 8)
                        End If

                        If EmployeeCodevalue.Length() > 8 Then
                            EmployeeCodevalue = EmployeeCodevalue.Substring(0, 8)
                        ElseIf EmployeeCodevalue.Length() < 8 AndAlso chk_PrefixWithZero.Checked Then
                            CommonFunctions.PrefixZeroInString(EmployeeCodevalue, 8)
                        End If
                        ' Each line is the direction code, the four-character device name, the
                        ' punch time and the download time (each as yyyyMMddHHmmss), optionally
                        ' "00000000", and the employee code. With the end option checked, the
                        ' device employee code follows. For example, an "in" punch gives a line
                        ' that starts with P10 and then the device name.
                        If chk_EndWithEmployeeCode.Checked Then
                            If chk_PrefixWithZero.Checked Then
                                EmployeeCodeInoutFormat = EmployeeCodeInoutFormat _
                   & SecondaryAttCompCodeSnamevalue _
                   & CDate(dvfilterLogs(rowcnt).Item("Logdate")).ToString("yyyyMMddHHmmss") _
                   & CDate(dvfilterLogs(rowcnt).Item("DownLoadDate")).ToString("yyyyMMddHHmmss") _
                   & "00000000" _
                   & EmployeeCodevalue _
                   & EmployeeCodeInDevicevalueInoutFormat
                            Else
                                EmployeeCodeInoutFormat = EmployeeCodeInoutFormat _
                   & SecondaryAttCompCodeSnamevalue _
                   & CDate(dvfilterLogs(rowcnt).Item("Logdate")).ToString("yyyyMMddHHmmss") _
                   & CDate(dvfilterLogs(rowcnt).Item("DownLoadDate")).ToString("yyyyMMddHHmmss") _
                   & EmployeeCodevalue _
                   & EmployeeCodeInDevicevalueInoutFormat

                            End If
                        Else
                            If chk_PrefixWithZero.Checked Then
                                EmployeeCodeInoutFormat = EmployeeCodeInoutFormat _
                   & SecondaryAttCompCodeSnamevalue _
                   & CDate(dvfilterLogs(rowcnt).Item("Logdate")).ToString("yyyyMMddHHmmss") _
                   & CDate(dvfilterLogs(rowcnt).Item("DownLoadDate")).ToString("yyyyMMddHHmmss") _
                   & "00000000" _
                   & EmployeeCodevalue
                            Else
                                EmployeeCodeInoutFormat = EmployeeCodeInoutFormat _
                   & SecondaryAttCompCodeSnamevalue _
                   & CDate(dvfilterLogs(rowcnt).Item("Logdate")).ToString("yyyyMMddHHmmss") _
                   & CDate(dvfilterLogs(rowcnt).Item("DownLoadDate")).ToString("yyyyMMddHHmmss") _
                   & EmployeeCodevalue

                            End If
                        End If
                        sw.WriteLine(EmployeeCodeInoutFormat)

                        rowcnt = rowcnt + 1
                    End While
                    Finally
                        ' Runs in Finally so the day's file is closed even if building a line
                        ' throws.
                        sw.Close()
                    End Try
                End If
                If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                    ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                    ProgressBar_Calculate.Value = CInt(ProgressBarValue)
                    lbl_message.Text = ProgressBar_Calculate.Value & "%"
                End If
                ' Lets the form repaint the bar and label while the loop runs on the UI thread.
                System.Windows.Forms.Application.DoEvents()
                TodateDate = DateAdd(DateInterval.Day, 1, TodateDate)
            End While

            ' Forces the bar to 100 at the end, since the rounded increments rarely land on it
            ' exactly.
            ProgressBar_Calculate.Value = 100
            lbl_message.Text = ProgressBar_Calculate.Value & "%"
            MessageBox.Show("LogRecords Exported Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            MessageBox.Show("No Logs exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        Dim selectPath As String
        FolderBrowserDialog1.ShowDialog()
        selectPath = FolderBrowserDialog1.SelectedPath
        ' The path box changes only when the dialog reports a folder.
        If selectPath <> "" Then txt_filepath.Text = selectPath
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recalculates attendance for each employee that matches the filter over the range before the
    ''' logs are read. The parameter FilterExpression hides the form field of the same name, so the
    ''' export filter is not touched. The string dates from the caller are converted to Date on
    ''' entry.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As Date, ByVal Todate As Date, ByVal FilterExpression As String)

        Dim EmpIdList As ArrayList
        EmpIdList = New ArrayList

        '--------------------------------------------------------------------''
        'To Populate All Employee Id in Array List to run the Loop below'
        Manage.EmployeeManagement.GetEmployeeIdList(EmpIdList, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")
        '--------------------------------------------------------------------''

        Dim i As Integer = 0
        Dim ErrString As String

        ProgressBarValue = 0
        ProgressBar_Calculate.Value = CInt(ProgressBarValue)

        ' The extra one in the divisor keeps this phase below 50 percent and avoids dividing by
        ' zero. For example, four employees give 10 each, ending at 40. With no employees the loop
        ' is skipped.
        ProgressBarIncrementValue = 50 / (EmpIdList.Count + 1)
        Dim TmpDS As DataSet = Nothing
        While i < EmpIdList.Count
            ErrString = ""
            ' The first employee that returns an error message stops the loop, so later employees
            ' are not recalculated. The export still goes on afterwards.
            ErrString = Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(EmpIdList(i)), FromDate, Todate, TmpDS, FilterExpression, True, True)
            If ErrString <> "" Then
                MessageBox.Show("Error: " & ErrString)
                Exit While
            End If
            If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                ProgressBar_Calculate.Value = CInt(ProgressBarValue)
                lbl_message.Text = ProgressBar_Calculate.Value & "%"
            End If
            System.Windows.Forms.Application.DoEvents()
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' Appends the inclusive date bounds and the IsApproved=-1 condition to FilterExpression. It
    ''' must run after the base filter is assigned.
    ''' </summary>
    Private Sub DateWiseFilterExpression()
        ' Comparing yyyy-MM-dd strings orders them the same way as the dates. The warning is only
        ' shown, and the filter is still extended.
        If CType(Fromdate, DateTime).ToString("yyyy-MM-dd") > CType(Todate, DateTime).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        FilterExpression &= " and LogDate >= #" & CType(Fromdate, DateTime).ToString("yyyy-MM-dd") & " 00:00:00# and "
        FilterExpression &= "LogDate <= #" & CType(Todate, DateTime).ToString("yyyy-MM-dd") & " 23:59:59#  and IsApproved=-1 "
    End Sub

End Class
