' Imports leave entries from an .xls sheet into the leave-entry store, one row at a time. The
' Import handler reads the sheet into a DataTable and checks its header against a fixed column
' list with CheckHeader. For each row with an employee code, GetEmployeevalueFromCSVFile fills a
' LeaveEntry, resolving the employee and leave type ids and looking up an existing entry; a
' positive LeaveEntryId then leads to an update, otherwise to an add. Per-row failures build up in
' msgstr and are shown through the Display Error link, while successful rows advance the progress
' display. LoadProgressBarDefaultValue resets that shared progress state before each run.
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Master
Imports System.Globalization
Public Class frmImportEmployeeLeaves
    ''' <summary>
    ''' Shared error holder; the import handler replaces it before the header check and again for
    ''' every row, so a message never leaks from one step into the next.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Dim strDateFormat As String
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Running percentage for the progress bar, kept as a Double so fractional increments can build
    ''' up before being shown.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Holds one CRLF-terminated line per failed row from the last import; Import clears it, and
    ''' the Display Error link shows it.
    ''' </summary>
    Dim msgstr As String = ""
#Region "Events..."
    Private Sub frmImportEmployeeLeaves_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadProgressBarDefaultValue()
    End Sub
    Private Sub lnklbl_FileFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbl_FileFormat.LinkClicked
        Dim Path As String = My.Application.Info.DirectoryPath
        ' The template is expected beside the executable; Process.Start opens it with whatever
        ' program the shell associates with .xls.
        Path = Path & "\" & "ImportLeaveEntries.xls"
        Process.Start(Path)
    End Sub
    Private Sub lbl_DisplayError_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_DisplayError.LinkClicked
        Dim objError As New frmDisplayError
        objError.Errormsg = msgstr
        objError.ShowDialog()
    End Sub
    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        ' The text before the bar is the label shown in the dialog and the text after it is the
        ' pattern, so only .xls files are listed.
        OFD.Filter = "(*.xls|*.xls"
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not OFD.FileName = "" Then
                txt_Path.Text = OFD.FileName
            End If
        End If
        ' Runs even when the dialog is cancelled, so any earlier result and error link are cleared
        ' whenever Browse is used.
        LoadProgressBarDefaultValue()
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click
        lbl_DisplayError.Visible = False
        lbl_DisplayError.Enabled = False
        LoadProgressBarDefaultValue()
        msgstr = ""
        ' Only an empty path is rejected here; a path that does not exist fails later inside the
        ' Try and gets the generic file format message.
        If txt_Path.Text = "" Then
            MessageBox.Show("Please select a .xls type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim myFileReader As System.IO.StreamReader
        Dim myDataSet As New DataSet
        Dim myFileString As String
        Dim row As Integer = 0
        Dim id As Integer
        myFileString = txt_Path.Text
        strDateFormat = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Try
            Dim str_lines() As String
            ' Reads the whole file as text lines; a missing or locked file throws at this point.
            str_lines = System.IO.File.ReadAllLines(myFileString)
            Dim recordcount As Integer
            recordcount = str_lines.Length - 1
            Dim Version_Str As String
            Version_Str = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""
            Dim OleDbProvider As String
            ' IndexOf must be above zero, so "AMD64" (index 3) picks ACE, while "x86" (-1) picks
            ' Jet, as would a value that starts with "64" (index 0).
            If Version_Str.IndexOf("64") > 0 Then
                OleDbProvider = "Microsoft.ACE.OLEDB.12.0"
            Else
                OleDbProvider = "Microsoft.Jet.OLEDB.4.0"
            End If
            Dim MyConnection As System.Data.OleDb.OleDbConnection
            Dim My_dt As DataTable
            Dim DataAdapter As System.Data.OleDb.OleDbDataAdapter
            ' The first sheet row becomes the column names that CheckHeader compares. The sheet
            ' must be named EmployeeList, otherwise the read throws and the generic file format
            ' message is shown. (No OleDb connection is made: Mono has none, the stand-in reads.)
            My_dt = New DataTable
            My_dt = ExcelStandIn.ExcelSheetReader.ReadSheet(txt_Path.Text, "EmployeeList$")
            ' Sized to the column count, so eight columns give indices 0 to 7.
            Dim CoumnHeader(My_dt.Columns.Count - 1) As String
            Dim c As Integer = 0
            For Each col As DataColumn In My_dt.Columns
                CoumnHeader(c) = col.ColumnName
                c += 1
            Next
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            CheckHeader(CoumnHeader, objError)
            Application.DoEvents()
            ' A header mismatch stops the import before any row is written.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Reused for every row; the header check has already ensured exactly these eight named
            ' columns, so indices 0 to 7 always exist.
            Dim FieldArr(My_dt.Columns.Count - 1) As String
            For count As Integer = 0 To My_dt.Rows.Count - 1
                Dim objLeaveEntry As New LeaveEntry
                objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                ' An empty cell comes back as DBNull, and its ToString is an empty string.
                FieldArr(0) = My_dt.Rows(count)("Employee Code").ToString
                FieldArr(1) = My_dt.Rows(count)("Leave Type Code").ToString
                FieldArr(2) = My_dt.Rows(count)("Leave Duration").ToString
                FieldArr(3) = My_dt.Rows(count)("From Date").ToString
                FieldArr(4) = My_dt.Rows(count)("To Date").ToString
                FieldArr(5) = My_dt.Rows(count)("Is Approved").ToString
                FieldArr(6) = My_dt.Rows(count)("Approved By").ToString
                FieldArr(7) = My_dt.Rows(count)("Remarks").ToString
                ' Rows with a blank employee code are skipped silently: they are neither counted
                ' nor listed in msgstr.
                If FieldArr(0) <> "" Then
                    GetEmployeevalueFromCSVFile(FieldArr, objLeaveEntry, objError)
                    If objError.Message = "" Then
                        ' A positive id means the lookup at the end of GetEmployeevalueFromCSVFile
                        ' found a stored entry, so that entry is updated instead of a second one
                        ' being added.
                        If objLeaveEntry.LeaveEntryId > 0 Then
                            LeaveEntryManagement.UpdateLeaveEntryById(objLeaveEntry, objError)
                        Else
                            Dim arrListResult As New ArrayList
                            ' A non-empty arrListResult after an add that raised no error becomes
                            ' this row's error, so the row goes into msgstr and is not counted in
                            ' id.
                            LeaveEntryManagement.AddLeaveEntry(objLeaveEntry, arrListResult, objError, True)
                            If objError.Message = "" Then
                                If arrListResult.Count > 0 Then
                                    Dim str = "Leave Entry Having Negative Balance"
                                    objError.Message = str
                                End If
                                LastAddedId = objLeaveEntry.LeaveEntryId
                            End If
                        End If
                    End If
                    If objError.Message <> "" Then
                        ' count is zero-based over data rows, so the first row under the header is
                        ' reported as "Rownumber:1".
                        msgstr = msgstr & "" & "Error occured at Rownumber:" & count + 1 & "( " & objLeaveEntry.EmployeeCode & ")  " & objError.Message.ToString & vbCrLf
                    Else
                        ' The cap keeps the bar within range; for example 99.4 + 0.8 rounds to 100
                        ' and is still accepted, while 99.4 + 1.2 rounds to 101 and the bar is
                        ' left unchanged.
                        If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                            Application.DoEvents()
                            ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                            Progressbar_ImportEmployee.Value = ProgressBarValue
                            lbl_percantage.Text = Math.Round(Progressbar_ImportEmployee.Value) & " %"
                        End If
                        ' Counts only rows that finished with no error message.
                        id = id + 1
                    End If
                End If
            Next
            ' The bar is forced to 100 at the end, whatever the accumulated value reached.
            Progressbar_ImportEmployee.Value = 100
            lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"
            If msgstr = "" Then
                MessageBox.Show("Total " & id.ToString & " Employee Leaves Imported Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Total " & id.ToString & " Employee Leaves Imported Successfully." & "Some error occured while importing." & _
                                "You can see the error by clicking Display Error link.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                lbl_DisplayError.Visible = True
                lbl_DisplayError.Enabled = True
            End If
        Catch ex As Exception
            ' Any exception, such as a missing or locked file, a missing sheet, a missing column or
            ' an empty header row, ends up as this one message.
            MessageBox.Show("Please check file format.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Functions..."
    ''' <summary>
    ''' Fills objLeaveEntry from the eight cell strings in header order. Each failed check
    ''' overwrites ObjError.Message, so only the last failure is kept: a bad From Date together with
    ''' an unknown employee code reports "Employee code not exists". The lookups run even after an
    ''' earlier check has failed.
    ''' </summary>
    Public Sub GetEmployeevalueFromCSVFile(ByVal Str() As String, ByRef objLeaveEntry As LeaveEntry, ByRef ObjError As eTimeTrackLiteLibrary.Data.Common.ErrorObj)
        objLeaveEntry.LeaveEntryId = 0
        ' Default creation time; it is replaced by the stored CreatedDate when an existing entry
        ' is found below.
        objLeaveEntry.CreatedDate = Now.ToString("yyyy-MM-dd HH:mm:ss")
        objLeaveEntry.EmployeeCode = Str.GetValue(0).ToString.Trim
        objLeaveEntry.LeaveTypeSName = Str.GetValue(1).ToString.Trim
        ' Strips only NUL characters at either end; ordinary spaces are kept, so " Full Day" would
        ' match none of the duration cases below.
        objLeaveEntry.LeaveDuration = Str.GetValue(2).ToString.TrimStart(Chr(0)).TrimEnd(Chr(0))
        Try
            ' AdjustValue returns "1900-01-01" for a blank or unparsable cell, so that value is
            ' treated as a failed date.
            objLeaveEntry.FromDate = AdjustValue(Str.GetValue(3), "1900-01-01", "Date")
            If objLeaveEntry.FromDate = "1900-01-01" Then
                ObjError.Message = "From Date Error."
            End If
        Catch ex As Exception
            objLeaveEntry.FromDate = "1900-01-01"
            ObjError.Message = "From Date Error."
        End Try
        Try
            objLeaveEntry.ToDate = AdjustValue(Str.GetValue(4), "1900-01-01", "Date")
            If objLeaveEntry.ToDate = "1900-01-01" Then
                ObjError.Message = "To Date Error."
            End If
        Catch ex As Exception
            objLeaveEntry.ToDate = "1900-01-01"
            ObjError.Message = "To Date Error."
        End Try
        objLeaveEntry.IsApproved = Str.GetValue(5).ToString.Trim
        objLeaveEntry.ApprovedBy = Str.GetValue(6).ToString.Trim
        objLeaveEntry.Remarks = Str.GetValue(7).ToString
        ' Any casing of "true" becomes "-1"; anything else, including a blank cell, becomes "0".
        If objLeaveEntry.IsApproved.ToLower = "true" Then
            objLeaveEntry.IsApproved = "-1"
        Else
            objLeaveEntry.IsApproved = "0"
        End If

        ' Full Day keeps the To Date from the sheet, while each partial-day kind sets ToDate to
        ' FromDate. Text matching none of the four cases leaves LeaveStatus unset and ToDate
        ' unchanged.
        If objLeaveEntry.LeaveDuration.ToLower = "full day" Then
            objLeaveEntry.LeaveStatus = "FullDay"
            objLeaveEntry.ToDate = objLeaveEntry.ToDate.ToString("yyyy-MM-dd")
        ElseIf objLeaveEntry.LeaveDuration.ToLower = "half day" Then
            objLeaveEntry.LeaveStatus = "HalfDay"
            objLeaveEntry.ToDate = objLeaveEntry.FromDate.ToString("yyyy-MM-dd")
        ElseIf objLeaveEntry.LeaveDuration.ToLower = "quarter day" Then
            objLeaveEntry.LeaveStatus = "QuarterDay"
            objLeaveEntry.ToDate = objLeaveEntry.FromDate.ToString("yyyy-MM-dd")
        ElseIf objLeaveEntry.LeaveDuration.ToLower = "three fourth day" Then
            objLeaveEntry.LeaveStatus = "3/4Day"
            objLeaveEntry.ToDate = objLeaveEntry.FromDate.ToString("yyyy-MM-dd")
        End If
        objLeaveEntry.EmployeeId = 0
        Dim objEmployee As New Employee
        ' A separate error object is used so the lookups cannot overwrite the row's error; a
        ' failed lookup shows up only as an id of zero.
        Dim objLookupError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objEmployee.EmployeeCode = objLeaveEntry.EmployeeCode
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.getEmployeeIdbyEmployeeCode(objEmployee, objLookupError)
        Dim arrListEmployee As New ArrayList
        If objEmployee.EmployeeId > 0 Then
            objLeaveEntry.EmployeeId = objEmployee.EmployeeId
            ' EmployeeList ends up holding this single id, or stays empty when the code was not
            ' found.
            arrListEmployee.Add(objLeaveEntry.EmployeeId)
        Else
            ObjError.Message = "Employee code not exists"
        End If
        objLeaveEntry.LeaveTypeId = 0
        Dim objLeaveType As New LeaveType
        objLookupError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objLeaveType.LeaveTypeSName = objLeaveEntry.LeaveTypeSName
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.getLeaveTypeIdbyLeaveTypeSName(objLeaveType, objLookupError)
        If objLeaveType.LeaveTypeId > 0 Then
            objLeaveEntry.LeaveTypeId = objLeaveType.LeaveTypeId
        Else
            ObjError.Message = "Leave type code not exists"
        End If
        objLeaveEntry.EmployeeList = arrListEmployee
        objLeaveEntry.LastModifiedBy = objLoginUser.Login
        Dim dt As New DataTable

        ' An empty return string means the lookup succeeded. The first matching row's id and
        ' creation date are copied, which makes the caller update that entry instead of adding
        ' one.
        Dim str_get As String = eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.GetLeaveEntryIfExists(objLeaveEntry, dt)
        If str_get = "" Then
            If dt.Rows.Count > 0 Then
                objLeaveEntry.LeaveEntryId = dt.Rows(0)("LeaveEntryId").ToString
                objLeaveEntry.CreatedDate = dt.Rows(0)("CreatedDate").ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the "Date" type is handled; any other DataType falls through to DefaultValue. A
    ''' non-null value must convert to Date or the cast throws, but the original value is returned
    ''' as a string, not the reformatted date. For example, a blank string fails the cast and yields
    ''' DefaultValue.
    ''' </summary>
    Public Function AdjustValue(ByVal InValue As Object, ByVal DefaultValue As String, ByVal DataType As String) As String
        AdjustValue = ""
        Select Case DataType
            Case "Date"
                Try
                    If IsDBNull(InValue) Then
                        AdjustValue = DefaultValue
                        Exit Select
                    Else
                        Dim dte As Date
                        dte = InValue
                        AdjustValue = InValue
                    End If
                Catch ex As Exception
                    AdjustValue = DefaultValue
                End Try
        End Select
        ' A result that is empty or only whitespace also falls back to DefaultValue.
        If Trim(AdjustValue) = "" Then AdjustValue = DefaultValue
    End Function
    ''' <summary>
    ''' Resets the bar, the accumulator and the error link, but leaves msgstr alone; the Import
    ''' handler clears that itself.
    ''' </summary>
    Public Sub LoadProgressBarDefaultValue()
        Progressbar_ImportEmployee.Value = 0
        ProgressBarValue = 0
        lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"
        lbl_DisplayError.Visible = False
        lbl_DisplayError.Enabled = False
    End Sub
    ''' <summary>
    ''' Joins the column names with commas and compares them to the fixed list, exactly,
    ''' case-sensitively and in order, so extra, missing or reordered columns all fail.
    ''' </summary>
    Public Sub CheckHeader(ByVal Str() As String, ByRef ObjError As eTimeTrackLiteLibrary.Data.Common.ErrorObj)
        Dim HeaderStr As String = "Employee Code,Leave Type Code,Leave Duration,From Date,To Date,Is Approved,Approved By,Remarks"
        Dim loopvar As Integer = 0
        Dim strCombined As String = ""
        While loopvar < Str.Length
            strCombined = strCombined & Str(loopvar).ToString & ","
            loopvar += 1
        End While
        ' Drops the trailing comma, for example "A,B," becomes "A,B". With no columns, LastIndexOf
        ' returns -1 and Remove throws.
        Dim sourceString As String = strCombined.Remove(strCombined.LastIndexOf(","))
        If Not (HeaderStr = sourceString) Then
            ObjError.Message = "File Header does not match.Please check the File Format."
            Exit Sub
        End If
    End Sub
#End Region
End Class
