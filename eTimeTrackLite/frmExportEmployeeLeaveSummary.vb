''' <summary>
''' Builds a leave summary CSV for the logged-in user's visible employees and writes it to
''' LeaveSummary.csv in a folder picked through FBD. The header has two employee columns, then three
''' columns (allowed, taken, balance) for each leave type. Each employee row repeats those three
''' values in the same leave-type order. Every library call reports failure through an ErrorObj
''' message, which shows an error and stops before anything is written.
''' </summary>
Public Class frmExportEmployeeLeaveSummary
    Dim seperator1 As String = ","
    Public ExportOtherDEtails As Boolean = False
    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        If (Trim(txt_Path.Text) = "") Then
            MessageBox.Show("Please Select a Valid File Path ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The file goes into FBD.SelectedPath under a fixed name; txt_Path is only checked for
        ' being non-blank.
        Dim file As Object = FBD.SelectedPath & "\" & "LeaveSummary.csv"
        Dim lineOut As String = "EmployeeCode" & seperator1 & "EmployeeName" & seperator1
        Dim errObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim dvLeaveType As New DataView
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeDetails(dvLeaveType, errObj)
        If errObj.Message <> "" Then
            MessageBox.Show(errObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Leave types are read in table row order; the loop at the employee rows walks the same
        ' rows, so values line up under these headers.
        For Each drLeaveType As DataRow In dvLeaveType.Table.Rows
            lineOut = lineOut & "Leave Allowed-" & drLeaveType("LeaveTypeSName").ToString & seperator1
            lineOut = lineOut & "Leave Taken-" & drLeaveType("LeaveTypeSName").ToString & seperator1
            lineOut = lineOut & "Leave Balance-" & drLeaveType("LeaveTypeSName").ToString & seperator1
        Next
        Dim dsLeaveDetails As DataSet
        Dim errobj1 As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        dsLeaveDetails = New DataSet

        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsForExport(dsLeaveDetails, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, errobj1)
        If errobj1.Message <> "" Then
            MessageBox.Show(errobj1.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The line break is added before each employee, so the header stays on the first line and
        ' the text has no trailing break.
        For Each dr As DataRow In dsLeaveDetails.Tables(0).Rows
            lineOut += vbCrLf
            Dim empID As Integer = dr("EmployeeId")
            Dim empCode As String = dr("EmployeeCode")
            Dim empName As String = dr("EmployeeName")
            lineOut = lineOut & CsvValue(empCode) & seperator1 & CsvValue(empName) & seperator1
            For Each drLeaveType As DataRow In dvLeaveType.Table.Rows
                Dim filterstring As String
                Dim dv1 As New DataView
                Dim LeaveType As Integer = drLeaveType("LeaveTypeId")
                ' For employee 12 and leave type 3 this gives " EmployeeId=12 and LeaveTypeId=3",
                ' so each call returns only that pair's entries.
                filterstring = " EmployeeId=" & empID & " and LeaveTypeId=" & LeaveType
                Dim leaveTaken As Double = 0
                Dim leaveBalance As Double = 0
                Dim leaveAllowed As Integer = 0
                leaveAllowed = drLeaveType("YearlyLimit")
                ' Only current-year entries are summed, and errobj1 is reused from the employee
                ' query, so its message is checked again after every call.
                eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.GetLeaveSummary(Now.Year, dv1, Main.objLoginUser.CompanyIdList, filterstring, Main.objLoginUser.AccessInvisible, errobj1)
                If errobj1.Message <> "" Then
                    MessageBox.Show(errobj1.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                For Each dr1 As DataRow In dv1.Table.Rows
                    ' The day count includes both ends, so a 3rd to 5th entry gives 2 + 1 = 3
                    ' days. HalfDay makes that 1.5, QuarterDay 0.75 and 3/4Day 2.25, while any
                    ' other status counts the full 3.
                    Dim daysAdded As Double = DateDiff(DateInterval.Day, dr1("FromDate"), dr1("ToDate"), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                    If dr1("LeaveStatus") = "HalfDay" Then
                        daysAdded = daysAdded / 2
                    ElseIf dr1("LeaveStatus") = "QuarterDay" Then
                        daysAdded = daysAdded / 4
                    ElseIf dr1("LeaveStatus") = "3/4Day" Then
                        daysAdded = daysAdded * 0.75
                    End If
                    leaveTaken += daysAdded
                Next
                ' Nothing clamps the result, so taking more than YearlyLimit gives a negative
                ' balance.
                leaveBalance = leaveAllowed - leaveTaken
                lineOut = lineOut & leaveAllowed & seperator1 & leaveTaken & seperator1 & leaveBalance & seperator1
            Next
        Next
        Try
            ' The whole CSV text is handed over in one call; on an exception the message is shown
            ' and the form stays open for another try.
            eTimeTrackLiteLibrary.Utilities.ExportImport.ExportToExcel(lineOut, file, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
            Exit Sub
        End Try
        MessageBox.Show("Employee Leave Summary exported sucessfully to  " + file, "Success")
        Me.Close()
    End Sub

    ''' <summary>A value holding the separator is quoted, so it stays in one column.</summary>
    Private Function CsvValue(ByVal Value As String) As String
        ' Embedded quotes are doubled only on this quoted path, e.g. Smith, J becomes "Smith, J".
        If Value.Contains(seperator1) Then Return """" & Value.Replace("""", """""") & """"
        Return Value
    End Function

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        ' The chosen folder also stays in FBD.SelectedPath, which the export reads when building
        ' the file path.
        If (FBD.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            txt_Path.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
