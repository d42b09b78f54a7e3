' Builds an HTML memo from the AttendanceDetails data in Targetdataset and mails it to the address
' typed on the form. The body is assembled in a fixed order: heading, print date, attendance date,
' subject, memo body lines, a table of attendance-log rows, then signature lines.
' MailManagement.Sendmail returns an empty string on success and error text otherwise.
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage
Public Class frmSendSummraryMemo
    ''' <summary>
    ''' The caller fills this before the send button is used; row 0 of MemoDetails and ReportDetails
    ''' and every AttendanceLog row are read.
    ''' </summary>
    Public Targetdataset As New AttendanceDetails

    Private Sub btn_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_send.Click

        Dim FromMail As String = txt_email.Text
        Dim Maillines() As String
        Dim MaillineSign() As String
        ' Only emptiness is checked here; the address format is checked later, after the HTML has
        ' been built.
        If txt_email.Text = "" Then
            MessageBox.Show("Please enter  email address.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim HTMLContent As String = ""
        Dim ErrStr As String = ""
        Dim MemoSubject As String = CStr(Targetdataset.Tables("MemoDetails").Rows(0)("MemoSubject"))
        HTMLContent = ""
        HTMLContent = HTMLContent & "<H3 align=Center>Memo</h3>"
        HTMLContent = HTMLContent & "<div align=Right>Printed On :" & Targetdataset.Tables("ReportDetails").Rows(0)("PrintDate") & " </div><hr>"
        HTMLContent = HTMLContent & "<div align=Right>" & "Attendance date : " & Targetdataset.Tables("MemoDetails").Rows(0)("MemoDate") & "</div>"
        HTMLContent = HTMLContent & "<P>" & MemoSubject & "</P>"
        ' Body and signature text are split at line breaks, so each stored line becomes its own
        ' div in the HTML.
        Maillines = Targetdataset.Tables("MemoDetails").Rows(0)("MemoBody").ToString.Split(vbCrLf)
        MaillineSign = Targetdataset.Tables("MemoDetails").Rows(0)("MemoSignatue").ToString.Split(vbCrLf)
        Dim Maillinestr As String
        Dim MaillineSignstr As String
        For Each Maillinestr In Maillines
            HTMLContent = HTMLContent & "<div>" & Maillinestr & "</div>"
        Next
        ' The employee table goes between the memo body and the signature, so this call must stay
        ' between the two loops.
        AddEmployeeListtocontent(HTMLContent)
        For Each MaillineSignstr In MaillineSign
            HTMLContent = HTMLContent & "<div>" & MaillineSignstr & "</div>"
        Next
        If CommonFunctions.IsValidEMailAddress(FromMail) = False Then
            MessageBox.Show("Please enter Valid eMail Address.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ErrStr = MailManagement.Sendmail(FromMail, MemoSubject, HTMLContent, True, False)
        If ErrStr = "" Then
            MessageBox.Show("eMail Sent successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(ErrStr, "Failure", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' The form closes whether the send succeeded or failed, but not when validation returns
        ' early.
        Close()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub
    ''' <summary>
    ''' Appends to the string passed by reference a bordered table with a header row and one row for
    ''' each AttendanceLog entry.
    ''' </summary>
    Private Sub AddEmployeeListtocontent(ByRef MailContent As String)
        MailContent = MailContent & "<P>" & "<table border=""1"" style=""font-size: 11px; font-family: Times New Roman;"" cellspacing=""0"" cellpadding=""2"" width=""515px"">" & " "
        MailContent = MailContent & "<tr><td>" & "Employee Code" & "</td><td>" & "Employee Name" & "</td><td>" & "Company" & "</td><td>" & "Department" & "</td><td>" & "InTime" & "</td><td>" & "OutTime" & "</td></tr>"
        Dim i As Integer = 0
        ' With no log rows, the table holds only its header row.
        While (Targetdataset.Tables("AttendanceLog").Rows.Count > i)
            MailContent = MailContent & "<tr><td>"
            MailContent = MailContent + Targetdataset.Tables("AttendanceLog").Rows.Item(i).Item("EmployeeCode")
            MailContent = MailContent & "</td><td>"
            MailContent = MailContent + Targetdataset.Tables("AttendanceLog").Rows.Item(i).Item("EmployeeName")
            MailContent = MailContent & "</td><td>"
            MailContent = MailContent + Targetdataset.Tables("AttendanceLog").Rows.Item(i).Item("Company")
            MailContent = MailContent & "</td><td>"
            MailContent = MailContent + Targetdataset.Tables("AttendanceLog").Rows.Item(i).Item("Department")
            ' Times are cast to Date and shown in 24-hour form, so a 2:05:09 PM punch appears as
            ' 14:05:09.
            MailContent = MailContent + "</td><td>" + CType(Targetdataset.Tables("AttendanceLog").Rows.Item(i).Item("InTime"), Date).ToString("HH:mm:ss")
            MailContent = MailContent + "</td><td>" + CType(Targetdataset.Tables("AttendanceLog").Rows.Item(i).Item("OutTime"), Date).ToString("HH:mm:ss")
            MailContent = MailContent + "</td></tr>"

            i = i + 1
        End While
        MailContent = MailContent & "</table></P>"
    End Sub

End Class
