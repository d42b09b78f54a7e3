' Exports attendance punches for a chosen date range into one delimited text file per day, using a
' column layout the user builds by moving fields between two list boxes. On save, the form
' validates its inputs and loads all rows for the range through
' AttendenceManagement.LoadPayrollExportData. It then walks the range day by day, filtering the
' rows to that day. Each row gives an "in" line and, when there is a real out punch, an "out"
' line, with columns in the order of lst_exportToCsv. The list-box handlers keep both lists and
' their buttons in step through LoadUpdate.
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports System.Data.SqlClient
Imports System.data
Imports System.Math


Public Class frmThirdParty
    ''' <summary>
    ''' Percentage the progress bar advances for each day written, set before the day loop in
    ''' btn_save_Click.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0

    ''' <summary>
    ''' Holds one RecordList per exportable field, built once by LoadDefaults; the list boxes hold
    ''' these same objects.
    ''' </summary>
    Dim arrAllField As New ArrayList

    Private Sub frmThirdParty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDefaults()

    End Sub
   
    ''' <summary>
    ''' An empty SelectedPath leaves the current folder text as it was.
    ''' </summary>
    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        Me.FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txt_filepath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Validates input, loads the range, writes the per-day files and closes the form on success.
    ''' It stops at the first failed check, so the user sees one message at a time.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Formatting to yyyy-MM-dd drops the time of day, so later comparisons and DateDiff work
        ' on whole days.
        Dim FromDate As String = dtp_FromDate.Value.ToString("yyyy-MM-dd")
        Dim Todate As String = dtp_Todate.Value.ToString("yyyy-MM-dd")
        Dim dvTempDataView As New DataView
        Dim oErrorObj As New ErrorObj

        If CType(FromDate, Date) > CType(Todate, Date) Then
            MessageBox.Show("FromDate Should be less than ToDate.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Trim(txt_filepath.Text) = "" Then
            MessageBox.Show("Please Specify File Path.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Trim(txt_InSymbol.Text) = "" Then
            MessageBox.Show("Please Enter InSymbol.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Trim(txt_OutSymbol.Text) = "" Then
            MessageBox.Show("Please Enter OutSymbol.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Trim(txt_ReservedField1.Text) = "" Then
            MessageBox.Show("Please Enter Reserved Field1.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Trim(txt_ReservedField2.Text) = "" Then
            MessageBox.Show("Please Enter Reserved Field2.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Trim(Txt_fileextn.Text) = "" Then
            MessageBox.Show("Please Enter File Extn.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Trim(txt_EmployeeCodeDigits.Text) = "" Then
            MessageBox.Show("Please Enter Digits No. of Employee Code  .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The digit count must be numeric because it is passed as the padding width for employee
        ' codes.
        If CommonFunctions.ValidateNumeric(txt_EmployeeCodeDigits.Text) = False Then
            MessageBox.Show("Please Enter Digits No. of Employee Code should be Numeric only .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim dsCurrentDay As New DataSet

        ' Failure is reported only through oErrorObj.Message; an empty message means the DataSet
        ' was filled.
        AttendenceManagement.LoadPayrollExportData(FromDate, Todate, dsCurrentDay, oErrorObj)
        If oErrorObj.Message <> "" Then
            MessageBox.Show(oErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ProgressBar_Calculate.Value = 0
        ProgressBarValue = 0
        ' Days are counted inclusively, so 1st to 4th gives DateDiff 3, plus 1 is 4 days, and 100
        ' / 4 = 25 percent per day.
        ProgressBarIncrementValue = 100 / (DateDiff(DateInterval.Day, CDate(FromDate), CDate(Todate)) + 1)
        Dim objStreamWriter As System.IO.StreamWriter
        Dim cnt As Integer
        Dim tempDate As Date = CType(FromDate, Date)
        Dim FileName As String
        ' If the whole range has no rows, no file is created at all.
        If dsCurrentDay.Tables(0).Rows.Count > 0 Then
            Dim Separator As String = GetSeparator()
            FileName = ""
            While CType(tempDate, Date) <= CType(Todate, Date)
                ' The file name is the day formatted with the pattern typed in drp_FileFormat,
                ' placed in the chosen folder.
                FileName = txt_filepath.Text & "\" & tempDate.ToString(Trim(drp_FileFormat.Text))
                ' CreateText creates or overwrites the file, so every day in the range gets a
                ' file, empty if it has no rows.
                objStreamWriter = System.IO.File.CreateText(FileName & "." & Trim(Txt_fileextn.Text))
                Try

                ' The # date literal filters the loaded rows to those whose AttendanceDate equals
                ' the current day.
                dvTempDataView = New DataView(dsCurrentDay.Tables(0), "AttendanceDate=#" & tempDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                For cnt = 0 To dvTempDataView.Count - 1

                    Dim iInDeviceID As String = CType(dvTempDataView(cnt).Item("InDeviceId"), String)
                    Dim iOutDeviceID As String = CType(dvTempDataView(cnt).Item("OutDeviceId"), String)
                    Dim iEmployeeCode As String = CType(dvTempDataView(cnt).Item("EmployeeCode"), String)
                    ' The flag is turned into text and decides below whether an out line is
                    ' written.
                    Dim bMissedOutPunch As String = CType(CType(dvTempDataView(cnt).Item("MissedOutPunch"), Boolean), String)

                    If chk_prefixZero.Checked = True Then
                        CommonFunctions.PrefixZeroInString(iEmployeeCode, txt_EmployeeCodeDigits.Text)
                    End If
                    Dim dtTime As Date = CType(dvTempDataView(cnt).Item("Intime"), Date)
                    Dim dtOutTime As Date = CType(dvTempDataView(cnt).Item("OutTime"), Date)
                    ' A date part of 1900-01-01 marks an empty in punch, and then no in line is
                    ' written.
                    If dtTime.ToString("yyyy-MM-dd") <> "1900-01-01" Then
                        ' Minutes since midnight: 09:30 gives 9 * 60 + 30 = 570.
                        Dim strTime As String = CType(dtTime.ToString("HH"), Integer) * 60 + CType(dtTime.ToString("mm"), Integer)

                        Dim i As Integer = 0
                        Dim InRowContent As String = ""
                        ' Columns follow the current order of lst_exportToCsv; each value is
                        ' followed by the separator, so lines end with one too.
                        Do While lst_exportToCsv.Items.Count > i
                            If CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "DeviceSName" Then
                                InRowContent = InRowContent & iInDeviceID & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "EmployeeCode" Then
                                InRowContent = InRowContent & iEmployeeCode & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "Direction" Then
                                InRowContent = InRowContent & Me.txt_InSymbol.Text & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "LogDate" Then
                                InRowContent = InRowContent & dtTime.ToString(drp_LogDateFormat.Text) & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "ReservedField1" Then
                                InRowContent = InRowContent & Me.txt_ReservedField1.Text & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "ReservedField2" Then
                                InRowContent = InRowContent & Me.txt_ReservedField2.Text & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "Minutes" Then
                                ' The minute count is passed to PrefixZeroInString with a width of
                                ' 4 before it is appended.
                                CommonFunctions.PrefixZeroInString(strTime, 4)
                                InRowContent = InRowContent & strTime & Separator
                            End If
                            i = i + 1
                        Loop
                        objStreamWriter.WriteLine(InRowContent)
                    End If


                    ' An out line needs both a real out time (not 1900-01-01) and no
                    ' missed-out-punch flag.
                    If dtOutTime.ToString("yyyy-MM-dd") <> "1900-01-01" And bMissedOutPunch = False Then
                        Dim strOutTime As String = CType(dtOutTime.ToString("HH"), Integer) * 60 + CType(dtOutTime.ToString("mm"), Integer)

                        Dim i As Integer = 0
                        Dim OutRowContent As String = ""
                        Do While lst_exportToCsv.Items.Count > i
                            If CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "DeviceSName" Then
                                ' Out lines report the OutDeviceId, while in lines report the
                                ' InDeviceId.
                                OutRowContent = OutRowContent & iOutDeviceID & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "EmployeeCode" Then
                                OutRowContent = OutRowContent & iEmployeeCode & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "Direction" Then
                                OutRowContent = OutRowContent & Me.txt_OutSymbol.Text & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "LogDate" Then
                                OutRowContent = OutRowContent & dtOutTime.ToString(drp_LogDateFormat.Text) & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "ReservedField1" Then
                                OutRowContent = OutRowContent & Me.txt_ReservedField1.Text & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "ReservedField2" Then
                                OutRowContent = OutRowContent & Me.txt_ReservedField2.Text & Separator
                            ElseIf CType(lst_exportToCsv.Items.Item(i), RecordList).Valuename = "Minutes" Then
                                CommonFunctions.PrefixZeroInString(strOutTime, 4)
                                OutRowContent = OutRowContent & strOutTime & Separator
                            End If
                            i = i + 1
                        Loop
                        objStreamWriter.WriteLine(OutRowContent)
                    End If


                Next

                ' Advancing the day sits inside the Try, so an error while writing leaves the loop
                ' after the writer is closed.
                tempDate = DateAdd(DateInterval.Day, 1, tempDate)
                Finally
                    ' Closing in Finally releases the day's file even when writing a line throws.
                    objStreamWriter.Close()
                End Try
                ' Rounding guards the bar's 100 limit: three days add 33.33 each, and 99.99 rounds
                ' to 100, so the third step is still allowed.
                If Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                    ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                    ProgressBar_Calculate.Value = ProgressBarValue
                    Me.lbl_message.Text = ProgressBar_Calculate.Value & "%"
                End If
                ' Lets the form repaint the bar and label between days, since the export runs on
                ' the UI thread.
                System.Windows.Forms.Application.DoEvents()
            End While
            ' Forces 100% at the end, since the summed increments can fall short of it.
            ProgressBar_Calculate.Value = 100
            Me.lbl_message.Text = ProgressBar_Calculate.Value & "%"

            MessageBox.Show("Attendance Logs exported successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after a successful export; validation failures keep it open.
            Me.Close()
        Else
            MessageBox.Show("No Attendance Logs exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' Maps the separator combo's text to a delimiter; any other selection yields an empty string,
    ''' so columns are joined with nothing between them.
    ''' </summary>
    Private Function GetSeparator() As String
        Dim strsep As String = ""
        If drp_separator.SelectedItem = "Space" Then
            strsep = " "
        ElseIf drp_separator.SelectedItem = "TAB" Then
            strsep = vbTab
        ElseIf drp_separator.SelectedItem = "Comma" Then
            strsep = ","
        ElseIf drp_separator.SelectedItem = "Semicolon" Then
            strsep = ";"
        End If
        Return strsep
    End Function
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

#Region "New Code"

    ''' <summary>
    ''' Both lists end with a comma so IndexOf finds one after every entry. For "A,B," the loop
    ''' takes "A", keeps "B,", then takes "B" and keeps "", which ends the loop. The two lists must
    ''' have the same number of entries, in matching order.
    ''' </summary>
    Private Sub LoadDefaults()
        Dim FieldName As String = "Device Name,Employee Code,Direction,Time In Minutes,Time,Reserved Field1,Reserved Field2,"
        Dim FieldValue As String = "DeviceSName,EmployeeCode,Direction,Minutes,LogDate,ReservedField1,ReservedField2,"
        Dim rec As New RecordList
        While FieldName.Length > 0
            rec = New RecordList
            rec.Name = FieldName.Substring(0, FieldName.IndexOf(","))
            rec.Valuename = FieldValue.Substring(0, FieldValue.IndexOf(","))
            arrAllField.Add(rec)
            ' Length of the text after the first comma, so the Substring below keeps exactly the
            ' remainder.
            Dim namelength As Integer = FieldName.Length - FieldName.IndexOf(",") - 1
            Dim valueLength As Integer = FieldValue.Length - FieldValue.IndexOf(",") - 1

            FieldName = FieldName.Substring(FieldName.IndexOf(",") + 1, namelength)
            FieldValue = FieldValue.Substring(FieldValue.IndexOf(",") + 1, valueLength)
            rec = Nothing
        End While

        Me.lst_AvailableField.DisplayMember = "Name"
        Me.lst_AvailableField.ValueMember = "ValueName"
        Me.lst_exportToCsv.DisplayMember = "Name"
        Me.lst_exportToCsv.ValueMember = "ValueName"
        ' Every field starts in the export list and the available list starts empty, so Add and
        ' Add All begin disabled.
        For cnt As Integer = 0 To arrAllField.Count - 1
            Me.lst_exportToCsv.Items.Add(arrAllField.Item(cnt))
        Next
        ' Space is the default separator, so GetSeparator returns a value even if the user never
        ' picks one.
        Me.drp_separator.SelectedItem = "Space"
        LoadUpdate()

    End Sub
    ''' <summary>
    ''' Enables each pair of move buttons only when its source list has items; every handler that
    ''' moves items calls this afterwards.
    ''' </summary>
    Private Sub LoadUpdate()
        If Me.lst_exportToCsv.Items.Count <= 0 Then
            btn_Remove.Enabled = False
            btn_RemoveAll.Enabled = False
        Else
            btn_Remove.Enabled = True
            btn_RemoveAll.Enabled = True
        End If
        If Me.lst_AvailableField.Items.Count <= 0 Then
            btn_add.Enabled = False
            btn_addAll.Enabled = False
        Else
            btn_add.Enabled = True
            btn_addAll.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Moves the selected field into the export columns, where it is appended after the existing
    ''' ones.
    ''' </summary>
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        If Me.lst_AvailableField.SelectedItems.Count > 0 Then
            Me.lst_exportToCsv.Items.Add(Me.lst_AvailableField.SelectedItem)
            Me.lst_AvailableField.Items.Remove(Me.lst_AvailableField.SelectedItem)
            LoadUpdate()
        End If

    End Sub

    ''' <summary>
    ''' Moves the selected export column back to the available list, dropping it from the output
    ''' layout.
    ''' </summary>
    Private Sub btn_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Remove.Click
        If Me.lst_exportToCsv.SelectedItems.Count > 0 Then
            Me.lst_AvailableField.Items.Add(Me.lst_exportToCsv.SelectedItem)
            Me.lst_exportToCsv.Items.Remove(Me.lst_exportToCsv.SelectedItem)
            LoadUpdate()
        End If
    End Sub


    ''' <summary>
    ''' Moves items from index 0 each time until the source is empty, so they keep their order when
    ''' appended to the other list.
    ''' </summary>
    Private Sub btn_addAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addAll.Click

        Do While Me.lst_AvailableField.Items.Count > 0
            Me.lst_exportToCsv.Items.Add(Me.lst_AvailableField.Items(0))
            Me.lst_AvailableField.Items.Remove(Me.lst_AvailableField.Items(0))
        Loop
        LoadUpdate()

    End Sub
    ''' <summary>
    ''' Moves every export column back in order, leaving the export list empty, so saved lines would
    ''' contain no fields.
    ''' </summary>
    Private Sub btn_RemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RemoveAll.Click
        Do While Me.lst_exportToCsv.Items.Count > 0
            Me.lst_AvailableField.Items.Add(Me.lst_exportToCsv.Items(0))
            Me.lst_exportToCsv.Items.Remove(Me.lst_exportToCsv.Items(0))
        Loop
        LoadUpdate()
    End Sub

#End Region

End Class
