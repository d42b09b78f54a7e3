' Imports visitor records from a comma-separated file the user picks. The first line must match a
' fixed header exactly. Each later non-blank line with a non-empty first column is mapped by
' position onto a Visitors object and passed to AddVisitors. The shared objError field carries
' failures from the header check and from each row, and it is cleared before every line. Per-row
' failures are gathered in msgstr for the Display Error link instead of stopping the run.
Imports eTimeTrackLiteLibrary.Manage.VisitorManagement
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Common
Imports System.Globalization
Imports System.IO
Public Class frmImportVisitors

    ''' <summary>
    ''' Passed by reference to CheckHeader and AddVisitors; a non-empty Message means the current
    ''' header or row failed.
    ''' </summary>
    Dim objError As New ErrorObj
    Dim strDateFormat As String
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Running progress kept as a Double so fractional increments such as 33.33 add up without
    ''' rounding loss; only the bar itself takes whole numbers.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Per-row error text, one line per failed row, shown through the Display Error link and
    ''' cleared when each import starts.
    ''' </summary>
    Dim msgstr As String = ""
    Public ImportOtherDetails As Boolean = False

    Private Sub frmImportEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadProgressBarDefaultValue()
    End Sub

    Private Sub lbl_DisplayError_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_DisplayError.LinkClicked
        Dim frmError As New frmDisplayError
        frmError.Errormsg = msgstr
        frmError.ShowDialog()
    End Sub

    Private Sub lnklbl_FileFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbl_FileFormat.LinkClicked
        Dim DIpath As String = My.Application.Info.DirectoryPath
        DIpath = DIpath & "\Visitors.csv"
        ' Opens the sample file beside the executable with whatever program the system associates
        ' with .csv files.
        System.Diagnostics.Process.Start(DIpath)
    End Sub

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        OFD.Filter = "(*.csv|*.csv"
        Dim DResult As DialogResult
        DResult = OFD.ShowDialog
        If DResult = Windows.Forms.DialogResult.OK Then
            If (OFD.FileName <> "") Then
                txt_Path.Text = OFD.FileName
            End If
        End If
        Call LoadProgressBarDefaultValue()
    End Sub

    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click
        Call LoadProgressBarDefaultValue()
        msgstr = ""
        Dim filepath As String
        If txt_Path.Text = "" Then
            MessageBox.Show("Please select a .csv type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim objds As New DataSet
        Dim objVisitor As New Visitors
        Dim cols() As String
        Dim lines() As String
        Dim FirstLine As Integer
        Dim NoofImportedVisitors As Integer
        FirstLine = 0
        NoofImportedVisitors = 0
        filepath = txt_Path.Text
        strDateFormat = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Try
            ' An unreadable file ends the import here, before the button is disabled, so nothing
            ' needs restoring.
            lines = System.IO.File.ReadAllLines(filepath)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim k As Integer
        ' k counts the data lines after the header; with five lines k is 4, so each successful row
        ' adds 25 percent.
        k = lines.Length - 1
        ' Disabled through the loop because DoEvents below lets clicks through; every exit path
        ' after this re-enables it.
        btn_Import.Enabled = False
        For Each line As String In lines
            objVisitor = New Visitors
            ProgressBarIncrementValue = 100 / (k)
            ' Cleared per line so one row's failure is not reported again for the next row.
            objError.Message = ""
            ' Columns are taken by position after splitting on every comma, with no handling of
            ' quoted fields.
            cols = line.Split(New Char() {","c})
            If FirstLine = 0 Then
                CheckHeader(cols, objError)
                If objError.Message <> "" Then
                    btn_Import.Enabled = True
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                ' Blank lines and rows without a name are skipped silently but still advance
                ' FirstLine, so reported row numbers stay aligned with the file.
                If (Trim(line) <> "") Then
                    If (cols(0) <> "") Then
                        GetVisitorvalueFromCSVFile(cols, objVisitor, objError)
                        If (objError.Message = "") Then
                            AddVisitors(objVisitor, objError)
                        End If
                        If objError.Message <> "" Then
                            ' FirstLine is the zero-based line index, so the third line of the
                            ' file, index 2, is reported as row 3.
                            msgstr = msgstr & "Error occured at Rownumber " + CStr((CDbl(FirstLine.ToString()) + 1)) & "  " & objError.Message.ToString & vbCrLf
                        Else
                            ' The guard keeps accumulated floating-point increments from pushing
                            ' the bar past 100; failed rows never advance it.
                            If (System.Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100) Then
                                Application.DoEvents()
                                ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                                Progressbar_ImportEmployee.Value = CInt(ProgressBarValue)
                                lbl_percantage.Text = (System.Math.Round(CDec(Progressbar_ImportEmployee.Value))) & " %"
                            End If
                            NoofImportedVisitors = NoofImportedVisitors + 1
                        End If
                    End If
                End If
            End If
            FirstLine = FirstLine + 1
        Next

        ' Forced to 100 because failed or skipped rows leave the running value short.
        Progressbar_ImportEmployee.Value = 100
        lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"
        btn_Import.Enabled = True
        If (msgstr = "") Then
            MessageBox.Show("Total " & NoofImportedVisitors.ToString() & " Visitor Imported Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            MessageBox.Show("Total " & NoofImportedVisitors.ToString() & " Visitor Imported Successfully.Some error occured while importing.You can see the error by clicking Display Error link.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            lbl_DisplayError.Visible = True
            lbl_DisplayError.Enabled = True
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Column 0 is read directly since the caller already checked it; a short row makes GetValue
    ''' throw for each missing later column, which falls back to an empty string or False, so
    ''' "Ann,Acme" keeps company Acme and defaults every other field. ObjError is not written here.
    ''' </summary>
    Public Sub GetVisitorvalueFromCSVFile(ByVal Str() As String, ByRef objVisitor As Visitors, ByRef ObjError As ErrorObj)
        objVisitor.VisitorName = CType(Str.GetValue(0), String)
        Try
            objVisitor.VisitorCompany = CType(Str.GetValue(1), String)
        Catch ex As Exception
            objVisitor.VisitorCompany = ""
        End Try
        Try
            ' CBool accepts True or False text and numeric strings such as 1 or 0; other text such
            ' as yes throws and becomes False.
            objVisitor.IsRegularVisitor = CBool(Str.GetValue(2))
        Catch ex As Exception
            objVisitor.IsRegularVisitor = False
        End Try
        Try
            objVisitor.IsVIPVisitor = CBool(Str.GetValue(3))
        Catch ex As Exception
            objVisitor.IsVIPVisitor = False
        End Try
        Try
            objVisitor.VisitorType = CType(Str.GetValue(4), String)
        Catch ex As Exception
            objVisitor.VisitorType = ""
        End Try
        Try
            objVisitor.VisitorLocation = CType(Str.GetValue(5), String)
        Catch ex As Exception
            objVisitor.VisitorLocation = ""
        End Try
        Try
            objVisitor.VisitorDesignation = CType(Str.GetValue(6), String)
        Catch ex As Exception
            objVisitor.VisitorDesignation = ""
        End Try
        Try
            objVisitor.VisitorPhoneNo = CType(Str.GetValue(7), String)
        Catch ex As Exception
            objVisitor.VisitorPhoneNo = ""
        End Try
        Try
            objVisitor.VisitorMobileNo = CType(Str.GetValue(8), String)
        Catch ex As Exception
            objVisitor.VisitorMobileNo = ""
        End Try
        Try
            objVisitor.VisitorEmail = CType(Str.GetValue(9), String)
        Catch ex As Exception
            objVisitor.VisitorEmail = ""
        End Try
        Try
            objVisitor.VisitorAddress = CType(Str.GetValue(10), String)
        Catch ex As Exception
            objVisitor.VisitorAddress = ""
        End Try
        Try
            objVisitor.VisitorRemarks = CType(Str.GetValue(11), String)
        Catch ex As Exception
            objVisitor.VisitorRemarks = ""
        End Try
    End Sub
    ''' <summary>
    ''' Called on load, after browsing and before each import, so a stale error link from an earlier
    ''' file is hidden.
    ''' </summary>
    Sub LoadProgressBarDefaultValue()
        Progressbar_ImportEmployee.Value = 0
        ProgressBarValue = 0
        lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"
        lbl_DisplayError.Visible = False
        lbl_DisplayError.Enabled = False
    End Sub
    ''' <summary>
    ''' Rejoins the split header with commas and compares it case-sensitively to the fixed list, so
    ''' an extra, missing, reordered or space-padded column fails; the last expected name is
    ''' Remarks. Message is only set on mismatch, so the caller clears it first.
    ''' </summary>
    Public Sub CheckHeader(ByVal Str() As String, ByRef ObjError As ErrorObj)
        Dim headerstr As String = "VisitorName,VisitorCompany,IsRegularVisitor,IsVIPVisitor,VisitorType,VisitorLocation,VisitorDesignation,VisitorPhoneNo,VisitorMobileNo,VisitorEmail,VisitorAddress,Remarks"
        Dim i As Integer = 0
        Dim header As String = ""
        Dim head As String
        For i = 0 To Str.Length - 1
            header = header + Str.GetValue(i).ToString() & ","
        Next
        ' Removes the trailing comma added by the loop; Split always yields at least one element,
        ' so that comma is always present.
        head = header.Remove(header.LastIndexOf(","))
        If (headerstr <> head) Then
            ObjError.Message = "File Header does not match.Please check the File Format."
            Exit Sub
        End If

    End Sub
End Class
