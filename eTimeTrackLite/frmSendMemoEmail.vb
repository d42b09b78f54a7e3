''' <summary>
''' Emails a memo to each employee listed in a grid and writes each row's outcome back into that
''' row. On load, the grid is bound to a view of the dataset's AttendanceLog table. Once the form is
''' shown, a loop takes each row's employee code, looks up an address and builds an HTML body from
''' the MemoDetails and ReportDetails tables and the row's cells. It then sends the mail. The
''' dataset must be filled before the form loads, because both handlers read it.
''' </summary>
Public Class frmSendMemoEmail
    ''' <summary>
    ''' Only row 0 of MemoDetails and ReportDetails is read, so each of those tables needs at least
    ''' one row.
    ''' </summary>
    Public Targetdataset As New AttendanceDetails
    Private objDataView As New DataView
    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Private TotalEmailSent As Integer = 0

    Private Sub frmSendMemoEmail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Lets the form paint before the long send loop blocks the UI thread.
        Application.DoEvents()
        Dim CurrentRow As Integer = 0
        Dim Subject As String
        ' The subject comes from the single memo row and is reused for every employee.
        Subject = Targetdataset.Tables("MemoDetails").Rows(0)("MemoSubject")
        dg_EmployeeList.RefreshEdit()
        Dim EMailId As String


        While dg_EmployeeList.RowCount > CurrentRow
            ' Together with Refresh, this repaints the grid so that the Status written for the
            ' previous row shows while sending goes on.
            Application.DoEvents()
            Me.Refresh()
            EMailId = eTimeTrackLiteLibrary.Manage.EmployeeManagement.getEmployeeEmailbyEmployeeCode(dg_EmployeeList.Rows(CurrentRow).Cells("EmployeeCode").Value, objError)
            ' A row whose address fails the check is marked and skipped without calling Sendmail,
            ' so it counts as unsuccessful in the summary.
            If eTimeTrackLiteLibrary.Utilities.CommonFunctions.IsValidEMailAddress(EMailId) = False Then
                dg_EmployeeList.Rows(CurrentRow).Cells("Status").Value = "Not sent"
                dg_EmployeeList.Rows(CurrentRow).Cells("ErrorMessage").Value = "InValid eMail Address"
            Else
                Dim Body As String = ""
                Dim MemoBodyLines() As String
                Dim MemoSignatureLines() As String
                Dim line As String
                Dim Status As String
                Dim SignatueLine As String

                Body += "<H3 align=Center>Memo</h3>"
                Body += "<div align=Right>Printed On :" & Targetdataset.Tables("ReportDetails").Rows(0)("PrintDate") & " </div><hr>"
                Body += "<div align=Right>Attendance date : " & Targetdataset.Tables("MemoDetails").Rows(0)("MemoDate") & "</div>"
                Body += "<div align=Left>Employee Name : " & dg_EmployeeList.Rows(CurrentRow).Cells("EmployeeName").Value & "</div></br>"
                Body += "<div align=Left>Employee Code : " & dg_EmployeeList.Rows(CurrentRow).Cells("EmployeeCode").Value & "</div></br>"
                Body += "<div align=Left>Company : " & dg_EmployeeList.Rows(CurrentRow).Cells("Company").Value & "</div></br>"
                Body += "<div align=Left>Department : " & dg_EmployeeList.Rows(CurrentRow).Cells("Department").Value & "</div></br>"
                ' CDate throws if the InTime or OutTime cell holds DBNull, and that ends the whole
                ' loop.
                Body += "<div align=Left>InTime : " + CDate(dg_EmployeeList.Rows(CurrentRow).Cells("InTime").Value).ToString("HH:mm:ss") + "</div></br>"
                Body += "<div align=Left>OutTime : " + CDate(dg_EmployeeList.Rows(CurrentRow).Cells("OutTime").Value).ToString("HH:mm:ss") + "</div></br>"
                Body += "<P>" + Subject + "</P>"
                Body += "<P>Dear " & dg_EmployeeList.Rows(CurrentRow).Cells("EmployeeName").Value & ",</P>"
                ' Splitting on carriage return alone turns "A\r\nB" into "A" and "\nB", and each
                ' piece goes into its own div.
                MemoBodyLines = Targetdataset.Tables("MemoDetails").Rows(0)("MemoBody").ToString.Split(Chr(13))
                MemoSignatureLines = Targetdataset.Tables("MemoDetails").Rows(0)("MemoSignatue").ToString.Split(Chr(13))
                For Each line In MemoBodyLines
                    Body += "<div>" + line + "</div>"
                Next
                For Each SignatueLine In MemoSignatureLines
                    Body += "<div>" + SignatueLine + "</div>"
                Next

                Status = eTimeTrackLiteLibrary.Manage.MailManagement.Sendmail(EMailId, Subject, Body, True, False)
                ' Sendmail's empty return means success; any other text is shown as the row's
                ' error.
                If Status = "" Then
                    dg_EmployeeList.Rows(CurrentRow).Cells("Status").Value = "Sent Successfully"
                    TotalEmailSent = TotalEmailSent + 1
                Else
                    dg_EmployeeList.Rows(CurrentRow).Cells("Status").Value = "Not sent"
                    dg_EmployeeList.Rows(CurrentRow).Cells("ErrorMessage").Value = Status
                End If
            End If
            CurrentRow = CurrentRow + 1
        End While
        ' Failures are derived as rows minus successes, so 10 rows with 7 sent reports 3
        ' unsuccessful.
        MessageBox.Show("eMail Sent to " & TotalEmailSent & " Employees successfully and " & dg_EmployeeList.RowCount - TotalEmailSent & " Employess Unsuccessfully.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub frmSendMemoEmail_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the designer columns are shown, and the send loop finds cells by their names.
        dg_EmployeeList.AutoGenerateColumns = False
        Call populatedatagrid()
        Application.DoEvents()
    End Sub
    Private Sub populatedatagrid()
        ' An empty filter and sort keep all current rows in table order, which fixes the send
        ' order.
        objDataView = New DataView(Targetdataset.Tables("AttendanceLog"), "", "", DataViewRowState.CurrentRows)
        dg_EmployeeList.DataSource = objDataView
    End Sub
End Class
