' Lets the user choose and order the columns of a CSV export for the report named in ReportName,
' then saves that choice and writes the report. On load, the full field catalogue is parsed and
' the saved selection is fetched through ReportManagement. The catalogue minus the selection fills
' the left list, and the selection fills the right one. Add and remove buttons move RecordList
' items between the two lists, with LoadUpdate run after each move to keep the buttons in step.
' Generating a report first saves the right-hand list, then queries data for the chosen date range
' and passes both to ExportToExcel, which writes one CSV line per data row.
Imports System.IO
Imports eTimeTrackLiteLibrary

Public Class frm_customReport
    ''' <summary>
    ''' Selected fields in export order; loaded from the saved format on open and rebuilt from
    ''' lst_exportToCsv before each save.
    ''' </summary>
    Dim ExportedList As New ArrayList
    ''' <summary>
    ''' After GetAvailableField this refers to the same ArrayList as arrAllField, not a copy.
    ''' </summary>
    Dim arrAvailableField As ArrayList
    ''' <summary>
    ''' Catalogue of every field for the current report, each a RecordList pairing a display Name
    ''' with a data column Valuename.
    ''' </summary>
    Dim arrAllField As New ArrayList
    ''' <summary>
    ''' Replaced with a fresh object before each library call so that a non-empty Message reflects
    ''' only that call.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' Must be set before the form loads. "Attendance Logs" selects the attendance field set and
    ''' query, and any other value selects the device log field set. It is also the key for the
    ''' saved format and the CSV file name.
    ''' </summary>
    Public ReportName As String

    ''' <summary>
    ''' Order matters: the catalogue and saved list must exist before GetAvailableField subtracts
    ''' one from the other, and the lists must be filled before LoadUpdate reads their counts.
    ''' </summary>
    Private Sub frm_customReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetAllFlieds()
        GetExportedField(ReportName)
        GetAvailableField()
        loadDefaults()
        LoadUpdate()
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        If lst_AvailableField.SelectedItems.Count > 0 Then
            ' The moved item is the RecordList object itself, so its Name and Valuename travel
            ' with it.
            lst_exportToCsv.Items.Add(lst_AvailableField.SelectedItem)
            lst_AvailableField.Items.Remove(lst_AvailableField.SelectedItem)
            LoadUpdate()
        End If
    End Sub

    Private Sub btn_addAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addAll.Click
        ' Always takes index 0, so the loop ends when the list is empty and the items keep their
        ' order in the target list.
        While lst_AvailableField.Items.Count > 0
            lst_exportToCsv.Items.Add(lst_AvailableField.Items(0))
            lst_AvailableField.Items.Remove(lst_AvailableField.Items(0))
        End While
        LoadUpdate()
    End Sub

    Private Sub btn_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Remove.Click
        If lst_exportToCsv.SelectedItems.Count > 0 Then
            lst_AvailableField.Items.Add(lst_exportToCsv.SelectedItem)
            lst_exportToCsv.Items.Remove(lst_exportToCsv.SelectedItem)
            LoadUpdate()
        End If
    End Sub

    Private Sub btn_RemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RemoveAll.Click
        While lst_exportToCsv.Items.Count > 0
            lst_AvailableField.Items.Add(lst_exportToCsv.Items(0))
            lst_exportToCsv.Items.Remove(lst_exportToCsv.Items(0))
        End While
        LoadUpdate()
    End Sub

    Private Sub GetExportedField(ByVal ReportName As String)

        objError = New Data.Common.ErrorObj
        ' Fills ExportedList in place; on error the message is shown but the form still opens with
        ' whatever list came back.
        Manage.ReportManagement.GetCustomReportField(ReportName, objError, ExportedList)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GetAllFlieds()
        Dim AllField As String = ""
        Dim AllFieldValueName As String = ""

        If ReportName = "Attendance Logs" Then
            ' The two strings are parallel: the nth display name pairs with the nth column name,
            ' so any entry must be added or removed at the same position in both. Each string must
            ' end with a comma, because the loop cuts up to the next comma and a last entry
            ' without one would make Substring fail.
            AllField = "Employee Code,Employee Name,AttendanceDate,Company,Department,Category,Designation,Employement type,InTime,In Device Name, OutTime,Out Device Name,Status,StatusCode,Duration,LateBy,Early by,Overtime,Is On Leave,LeaveType,Is On OutDoor Entries,OutDoor Duration,PunchRecords,ShiftName,In DateTime,Out DateTime,Loss Of Shift Hours,Leave Duration,"
            AllFieldValueName = "EmployeeCode,EmployeeName,AttendanceDate,CompanySName,DepartmentSName,CategorySName,Designation,EmployementType,InTime,InDeviceId,OutTime,OutDeviceId,Status,StatusCode,Duration,LateBy,Earlyby,Overtime,IsOnLeave,LeaveType,IsonSpecialOff,SpecialOffDuration,PunchRecords,ShiftSName,InDateTime,OutDateTime,LossOfHours,LeaveDuration,"

        Else
            AllField = "Employee Code,Employee Name,Employee Code In Device,LogDate,Company,Department,Category,Designation,Employement type,Direction,Device Name,"
            AllFieldValueName = "EmployeeCode,EmployeeName,EmployeeCodeInDevice,LogDate,CompanySName,DepartmentSName,CategorySName,Designation,EmployementType,Direction,DeviceSName,"
        End If

        Dim Obj As New Data.Common.RecordList
        ' Each pass takes the text before the first comma as one entry and keeps the rest; for
        ' "A,B," it yields "A", leaves "B,", yields "B", leaves "" and stops.
        While AllField.Length > 0
            Obj = New Data.Common.RecordList
            Obj.Name = AllField.Substring(0, AllField.IndexOf(","))
            Obj.Valuename = AllFieldValueName.Substring(0, AllFieldValueName.IndexOf(","))
            arrAllField.Add(Obj)
            ' Length of the remainder after the first comma; for "A,B," this is 4 - 1 - 1 = 2,
            ' which gives "B,".
            Dim len As Integer = AllField.Length - AllField.IndexOf(",") - 1
            Dim len2 As Integer = AllFieldValueName.Length - AllFieldValueName.IndexOf(",") - 1
            AllField = AllField.Substring(AllField.IndexOf(",") + 1, len)
            AllFieldValueName = AllFieldValueName.Substring(AllFieldValueName.IndexOf(",") + 1, len2)
            Obj = Nothing
        End While
    End Sub

    Private Sub GetAvailableField()

        ' Matching is by Valuename, not display name. Exit For removes only the first match, and
        ' it also stops the inner loop before the shifted indexes could be used.
        For j As Integer = 0 To ExportedList.Count - 1
            For i As Integer = 0 To arrAllField.Count - 1
                If CType(arrAllField(i), Data.Common.RecordList).Valuename = CType(ExportedList(j), Data.Common.RecordList).Valuename Then
                    arrAllField.RemoveAt(i)
                    Exit For
                End If
            Next
        Next

        ' Reference assignment, so arrAvailableField and arrAllField are the same list.
        arrAvailableField = arrAllField
    End Sub

    Private Sub loadDefaults()
        ' Both lists show each RecordList's Name.
        lst_AvailableField.DisplayMember = "Name"
        lst_AvailableField.ValueMember = "ValueName"
        lst_exportToCsv.DisplayMember = "Name"
        lst_exportToCsv.ValueMember = "ValueName"

        Dim i As Integer = 0
        While arrAvailableField.Count > i
            lst_AvailableField.Items.Add(arrAvailableField(i))
            i += 1
        End While

        i = 0
        While ExportedList.Count > i
            lst_exportToCsv.Items.Add(ExportedList(i))
            i += 1
        End While

    End Sub

    Private Sub LoadUpdate()

        ' Remove buttons need something in the export list, and add buttons need something in the
        ' available list.
        If lst_exportToCsv.Items.Count <= 0 Then
            btn_Remove.Enabled = False
            btn_RemoveAll.Enabled = False

        Else
            btn_Remove.Enabled = True
            btn_RemoveAll.Enabled = True

        End If

        If lst_AvailableField.Items.Count <= 0 Then
            btn_add.Enabled = False
            btn_addAll.Enabled = False

        Else
            btn_add.Enabled = True
            btn_addAll.Enabled = True

        End If
    End Sub

    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        'generate report, first save them and then generate the report

        'saving the selected items
        ExportedList = New ArrayList
        ' The export column order is the order of items in the right-hand list.
        For s As Integer = 0 To lst_exportToCsv.Items.Count - 1
            ExportedList.Add(lst_exportToCsv.Items.Item(s))
        Next
        objError = New Data.Common.ErrorObj
        Manage.ReportManagement.SaveExportedList(ReportName, ExportedList, objError)

        ' A failed save stops here, so no file is written with a format that was not stored.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim LogsDataSet As New DataSet
        objError = New Data.Common.ErrorObj
        ' Filter text passed to the library; it restricts rows to the companies in
        ' Main.objLoginUser.CompanyIdList, and the # marks delimit date literals.
        Dim sSql As String = "CompanyId in (" & Main.objLoginUser.CompanyIdList & ") and RecordStatus=1"
        If ReportName = "Attendance Logs" Then
            ' Attendance rows are filtered on whole dates, inclusive at both ends.
            sSql = sSql & " and AttendanceDate>=#" & dtpFromDate.Value.ToString("yyyy-MM-dd") & "# and AttendanceDate<=#" & dtpToDate.Value.ToString("yyyy-MM-dd") & "#"
            Manage.ReportManagement.LoadReportData(sSql, objError, LogsDataSet)
        ElseIf ReportName = "Device Logs" Then
            ' Device log timestamps carry times, so the range runs from midnight of the start date
            ' to 23:59:59 of the end date.
            sSql = sSql & " and Logdate>=#" & dtpFromDate.Value.ToString("yyyy-MM-dd") & " 00:00# and Logdate<=#" & dtpToDate.Value.ToString("yyyy-MM-dd") & " 23:59:59#"
            Manage.ReportManagement.GetEmployeeLogDetailsByDatasset(LogsDataSet, sSql, objError, dtpFromDate.Value.ToString("yyyy-MM-dd"), dtpToDate.Value.ToString("yyyy-MM-dd"), " asc")

        End If

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Only the first table of the returned DataSet is exported.
        ExportToExcel(ExportedList, LogsDataSet.Tables(0), ReportName)
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes an optional header line of display names, then one line per data row with cells in
    ''' ExportedList order, each read from the row column named by its Valuename.
    ''' </summary>
    Sub ExportToExcel(ByVal ExportedList As ArrayList, ByVal LogsDataTable As DataTable, ByVal ReportName As String)
        Dim Filename As String = ""
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If FBD.SelectedPath <> "" Then
                ' The file name is the report name, so repeated exports to the same folder target
                ' the same file.
                Filename = FBD.SelectedPath & "\" & ReportName & ".csv"
            End If
            If File.Exists(Filename) Then
                If MessageBox.Show("File already exists, Do you want to replace it ?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Uses VB file number 1; the Finally block closes it even if a conversion throws
            ' partway through a row.
            FileOpen(1, Filename, OpenMode.Output)
            Try
            Dim i, j As Integer
            Dim Line As String = ""
            i = 0
            If chk_IncludeHeader.Checked Then
                While ExportedList.Count > i
                    ' The first item starts the line and later ones prepend a comma, so the line
                    ' has no leading or trailing comma.
                    If i = 0 Then
                        Line = (CType(ExportedList.Item(i), Data.Common.RecordList).Name)
                    Else
                        Line = Line & "," & (CType(ExportedList.Item(i), Data.Common.RecordList).Name)
                    End If
                    i += 1
                End While
                PrintLine(1, Line)
            End If
            For j = 0 To LogsDataTable.Rows.Count - 1
                Line = ""
                i = 0
                While ExportedList.Count > i
                    ' AttendanceDate drops its time part, and CStr then prints only the date in
                    ' the current culture's format.
                    If CType(ExportedList.Item(i), Data.Common.RecordList).Valuename = "AttendanceDate" Then
                        If i = 0 Then
                            Line = CStr(CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).Date)
                        Else
                            Line = Line & "," & CStr(CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).Date)
                        End If

                    ElseIf CType(ExportedList.Item(i), Data.Common.RecordList).Valuename = "InTime" Or CType(ExportedList.Item(i), Data.Common.RecordList).Valuename = "OutTime" Then
                        If i = 0 Then
                            ' Times are written as 24-hour "HH:mm", for example 09:05.
                            Line = CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).ToString("HH:mm").ToString.Replace(",", " ")
                        Else
                            Line = Line & "," & CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).ToString("HH:mm").ToString.Replace(",", " ")
                        End If

                    ElseIf CType(ExportedList.Item(i), Data.Common.RecordList).Valuename = "InDateTime" Or CType(ExportedList.Item(i), Data.Common.RecordList).Valuename = "OutDateTime" Then
                        If i = 0 Then
                            ' A value whose default text contains "1900" is written as a single
                            ' space instead of a date, so the column count stays the same.
                            If CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).ToString.Contains("1900") Then
                                Line = " "
                            Else
                                Line = CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).ToString("yyyy-MM-dd HH:mm").ToString.Replace(",", " ")
                            End If
                        Else
                            If CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).ToString.Contains("1900") Then
                                Line = Line & ", "
                            Else
                                Line = Line & "," & CDate(LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename)).ToString("yyyy-MM-dd HH:mm").ToString.Replace(",", " ")
                            End If
                        End If
                    Else
                        If i = 0 Then
                            ' Other columns use their plain text with commas turned into spaces,
                            ' so "Sales, North" stays in one CSV column as "Sales  North".
                            Line = LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename.ToString).ToString.Replace(",", " ")
                        Else
                            Line = Line & "," & LogsDataTable.Rows(j).Item(CType(ExportedList.Item(i), Data.Common.RecordList).Valuename.ToString).ToString.Replace(",", " ")
                        End If
                    End If
                    i += 1
                End While
                ' One CSV line is written per data row, even if every selected field is empty.
                PrintLine(1, Line)
            Next
            Finally
                FileClose(1)
            End Try
            ' Opens the file with whatever program Windows associates with .csv (none under Mono without a
            ' desktop: the file stays written).
            Try
                System.Diagnostics.Process.Start(Filename)
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        End If
    End Sub

    Private Sub btn_SaveFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveFormat.Click
        ' Same saving step as the first half of btn_GenerateReport_Click, without querying or
        ' exporting.
        ExportedList = New ArrayList
        For s As Integer = 0 To lst_exportToCsv.Items.Count - 1
            ExportedList.Add(lst_exportToCsv.Items.Item(s))
        Next
        objError = New Data.Common.ErrorObj
        Manage.ReportManagement.SaveExportedList(ReportName, ExportedList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
