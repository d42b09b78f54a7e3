' Imports leave balances from a CSV file and adds each amount to an employee's yearly leave limit.
' The Import button loads the leave types and reads every line. It checks the first line as a
' header with CheckHeader, then passes each later row with that header to
' GetEmployeeLeaveBalancevalueFromCSVFile. Lines are split by SplitCsvLine, which keeps quoted
' commas inside their field. Both parsing methods read the leave-type view that the Import button
' fills, so they rely on it having run first.
Imports System.Data.SqlClient.SqlConnection
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Master
Imports System.Data
Imports System.IO
Public Class frmImportLeaveBalance
    ''' <summary>
    ''' Passed as text to both the leave-limit lookup and the update. It stays 0 if nothing sets it.
    ''' </summary>
    Public ImportLeaveYear As Integer
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Dim msgstr As String = ""
    ''' <summary>
    ''' Leave types with LeaveTypeSName, LeaveTypeId and YearlyLimit columns. LeaveTypeSName is both
    ''' the expected header text and the key for matching columns.
    ''' </summary>
    Dim objLeaveTypeListView As DataView

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        OFD.Filter = "(*.csv|*.csv"
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OFD.FileName <> "" Then
                txt_Path.Text = OFD.FileName
            End If
        End If
    End Sub

    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click
        If txt_Path.Text = "" Then
            MessageBox.Show("Please select a .csv type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Loaded before the file is read, because CheckHeader and the row parser both match
        ' columns against this view.
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeDetails(objLeaveTypeListView, objError)
        Dim Str() As String
        Dim strSplit() As String
        Dim FileLength As Integer
        Dim dt As New DataSet()
        Dim count As Integer
        Dim objemployee As New eTimeTrackLiteLibrary.Data.Master.Employee
        count = 0
        Dim Path As String = txt_Path.Text
        Try
            strSplit = System.IO.File.ReadAllLines(Path)
        Catch ex As IOException
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        FileLength = strSplit.Length - 1

        Dim header() As String = Nothing
        Dim strLine As String

        For Each strLine In strSplit
            objemployee = New eTimeTrackLiteLibrary.Data.Master.Employee
            ' A comma inside quotes stays in its field. Quotes are
            ' stripped later, field by field.
            Str = SplitCsvLine(strLine)
            ' Only the first line is the header. count also rises on blank lines, so a blank first
            ' line fails the header check.
            If count = 0 Then
                Dim ObjError1 As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                CheckHeader(Str, header, ObjError1)
                If ObjError1.Message <> "" Then
                    MessageBox.Show(ObjError1.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                ' Blank lines and rows with an empty first field are skipped without any message.
                If Trim(strLine) <> "" AndAlso Str(0) <> "" Then
                    Dim rowError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    GetEmployeeLeaveBalancevalueFromCSVFile(Str, header, objemployee, rowError)
                    If rowError.Message <> "" Then
                        MessageBox.Show(rowError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        objError.Message = rowError.Message
                    End If
                End If
            End If
            count += 1
        Next
        ' objError keeps the last row error and is not cleared here, so an error in any row keeps the
        ' form open.
        If objError.Message = "" Then
            MessageBox.Show("Leave balance Imported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    '-------------------------------------------------------------------------------------------
    ' Function             :     GetEmployeeLeaveBalancevalueFromCSVFile
    ' Purpose              :     To import Employee leave balance from csv file
    ' Parameters           :     Str as string
    '--------------------------------------------------------------------------------------------

    Public Sub GetEmployeeLeaveBalancevalueFromCSVFile(ByVal Str() As String, header() As String, ByRef objemployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByRef ObjError As eTimeTrackLiteLibrary.Data.Common.ErrorObj)
        ' Quotes are stripped here because SplitCsvLine leaves them in the field.
        objemployee.EmployeeCode = Str.GetValue(0).ToString.Replace(ControlChars.Quote, "")
        Dim InvalidValue As String = ""
        For j As Integer = 1 To Str.Length - 1
            ' Each column is compared with every leave type, so a column is handled once for each
            ' leave type whose short name matches it.
            For i As Integer = 0 To objLeaveTypeListView.Count - 1
                ' AndAlso means only columns headed by a leave type are parsed with CDbl. The
                ' name, company and department columns are never converted. A zero or empty amount leaves
                ' the balance as it is.
                Dim amount As Double = 0
                ' header(j) lines up with Str(j) only when CheckHeader kept every column once, in
                ' file order.
                If header.GetValue(j) = objLeaveTypeListView(i)("LeaveTypeSName") AndAlso Double.TryParse(Str.GetValue(j).ToString.Replace(ControlChars.Quote, ""), amount) AndAlso amount <> 0 Then
                    ' The lookup runs for every matching column, not once per row.
                    eTimeTrackLiteLibrary.Manage.EmployeeManagement.getEmployeeIdbyEmployeeCode(objemployee, ObjError)
                    ' An EmployeeId of 0 after the lookup skips the column with no message.
                    If objemployee.EmployeeId <> 0 Then
                        Dim ActualLeave As Double = -1
                        ActualLeave = eTimeTrackLiteLibrary.Manage.EmployeeLeaveManagement.GetEmployeeLeaveLimitByLeaveTypeID(objemployee.EmployeeId, CInt(objLeaveTypeListView(i)("LeaveTypeId")), CStr(ImportLeaveYear), ObjError)
                        ' -1 means no stored limit for this employee, type and year, so the type's
                        ' YearlyLimit is used as the base. For example, a stored 12 plus a CSV
                        ' value of 3 gives 15. With nothing stored, a YearlyLimit of 10 and a CSV
                        ' value of -2 give 8.
                        If ActualLeave = -1 Then
                            ActualLeave = CDbl(objLeaveTypeListView(i)("YearlyLimit"))
                        End If
                        ActualLeave = ActualLeave + CDbl(Str.GetValue(j).ToString.Replace(ControlChars.Quote, ""))
                        eTimeTrackLiteLibrary.Manage.EmployeeLeaveManagement.UpdateActualLeavesByEmployeeIdAndYear(objemployee.EmployeeId, CInt(objLeaveTypeListView(i)("LeaveTypeId")), CStr(ImportLeaveYear), ActualLeave, ObjError)
                        If ObjError.Message <> "" Then
                            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' Exit Sub leaves the rest of the row unprocessed, and any
                            ' InvalidValue found so far is not copied to ObjError.
                            Exit Sub
                        End If
                    End If
                ElseIf header.GetValue(j) = objLeaveTypeListView(i)("LeaveTypeSName") AndAlso Str.GetValue(j).ToString.Replace(ControlChars.Quote, "").Trim() <> "" AndAlso Not Double.TryParse(Str.GetValue(j).ToString.Replace(ControlChars.Quote, ""), amount) Then
                    ' The message names only the employee, so several bad columns in one row give
                    ' one message.
                    InvalidValue = "Invalid leave value for employee " + objemployee.EmployeeCode
                End If
            Next

        Next
        ' Set only after all columns are tried, so the valid columns of the row are still saved.
        If InvalidValue <> "" Then ObjError.Message = InvalidValue
    End Sub

    Public Sub CheckHeader(ByVal Str() As String, ByRef HeaderList() As String, ByRef ObjError As eTimeTrackLiteLibrary.Data.Common.ErrorObj)
        Dim jtmp As Integer
        ' Counts down once for each recognised name. Any column left unrecognised keeps it above
        ' zero.
        Dim RemaingValue As Integer = Str.Length
        Dim i As Integer = 0
        Dim HeaderString As String = ""
        While (Str.Length > i)
            If i = 0 Then
                ' The match is exact and case-sensitive, with no trimming or quote stripping. A
                ' quoted "EmployeeCode" header is rejected.
                If Str(i).ToString = "EmployeeCode" Then
                    HeaderString = HeaderString + Str(i).ToString + ","
                    RemaingValue = RemaingValue - 1
                Else
                    ObjError.Message = "File Header does not Valid."
                    Exit Sub
                End If
            End If
            If Str(i).ToString = "EmployeeName" Then
                RemaingValue = RemaingValue - 1
                HeaderString = HeaderString + Str(i).ToString + ","
            End If
            If Str(i).ToString = "Company" Then
                HeaderString = HeaderString + Str(i).ToString + ","
                RemaingValue = RemaingValue - 1
            End If
            If Str(i).ToString = "Department" Then
                HeaderString = HeaderString + Str(i).ToString + ","
                RemaingValue = RemaingValue - 1
            End If
            ' A column is recognised when it equals a leave type's short name.
            For jtmp = 0 To objLeaveTypeListView.Count - 1
                If Str(i).ToString = objLeaveTypeListView(jtmp)("LeaveTypeSName") Then
                    HeaderString = HeaderString + Str(i).ToString + ","
                    RemaingValue = RemaingValue - 1
                End If
            Next
            i = i + 1
        End While
        ' The string always ends in a comma at this point, because the first column passed.
        ' Removing it stops Split from adding an empty last element.
        HeaderString = HeaderString.Remove(HeaderString.LastIndexOf(","))
        ' An unrecognised column is missing from HeaderList even when this is followed by an
        ' error. For EmployeeCode,EmployeeName,CL,XYZ, with CL a leave type, the count goes 4, 3,
        ' 2, 1. It ends at 1, so the header is rejected.
        HeaderList = HeaderString.Split(","c)
        If RemaingValue <> 0 Then
            ObjError.Message = "File Header does not Valid."
        End If
    End Sub

    Private Function SplitCsvLine(ByVal line As String) As String()
        Dim fields As New System.Collections.Generic.List(Of String)
        Dim sb As New System.Text.StringBuilder
        Dim inQuotes As Boolean = False
        ' Each quote character flips inQuotes and is kept. A doubled quote flips twice, so it
        ' opens no quoted span. For 001,"Smith, J",2 the result is 001, "Smith, J" with its
        ' quotes, and 2.
        For Each c As Char In line
            If c = ControlChars.Quote Then
                inQuotes = Not inQuotes
                sb.Append(c)
            ElseIf c = ","c AndAlso Not inQuotes Then
                fields.Add(sb.ToString)
                sb.Length = 0
            Else
                sb.Append(c)
            End If
        Next
        ' The last field is always added. An empty line gives one empty field, and a trailing
        ' comma gives an empty last field.
        fields.Add(sb.ToString)
        Return fields.ToArray()
    End Function

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub lnklbl_FileFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbl_FileFormat.LinkClicked
        Dim filepath As String = My.Application.Info.DirectoryPath
        filepath = filepath + "\ImportLeaveBalanceFormat.csv"
        ' Opens the sample format file shipped in the application folder with whatever program the
        ' shell links to .csv files.
        Process.Start(filepath)
    End Sub
End Class
