Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Leaves taken by employees (full, half, quarter or three-quarter days) and their yearly summary.</summary>
    Public Class LeaveEntryManagement

        ''' <summary>The day count of a leave: its days times the share its LeaveStatus takes of a day.</summary>
        Friend Shared Function DayShare(ByVal LeaveStatus As String) As Double
            ' Any status not listed here, including an unknown text, counts as a whole day.
            Select Case LeaveStatus
                Case "HalfDay", "FirstHalf", "SecondHalf" : Return 0.5
                Case "QuarterDay" : Return 0.25
                Case "3/4Day" : Return 0.75
                Case Else : Return 1
            End Select
        End Function

        ''' <summary>Enters the leave for each employee of EmployeeList. An employee whose balance of the
        ''' year would go below zero, where the type does not allow it, is not given the leave: his id is
        ''' returned in NegativeBalanceList.</summary>
        Public Shared Sub AddLeaveEntry(ByRef LeaveEntry As LeaveEntry, ByRef NegativeBalanceList As ArrayList, ByRef ErrObj As ErrorObj, ByVal IsImport As Boolean)
            Try
                Dim LeaveType As New LeaveType With {.LeaveTypeId = LeaveEntry.LeaveTypeId}
                LeaveTypeManagement.GetLeaveTypeDetailsById(LeaveType, ErrObj)
                ' The leave type is loaded once for all employees. If it cannot be loaded, nobody
                ' gets the leave.
                If ErrObj.Message <> "" Then Exit Sub
                ' Both dates are cut to the day and the range is inclusive. For a "FirstHalf"
                ' leave with FromDate and ToDate one day apart, (1 + 1) × 0.5 = 1 day; a single
                ' full day gives 1.
                Dim Days As Double = ((LeaveEntry.ToDate.Date - LeaveEntry.FromDate.Date).TotalDays + 1) * DayShare(LeaveEntry.LeaveStatus)
                For Each Id As Object In LeaveEntry.EmployeeList
                    Dim EmployeeId As Integer = CInt(Id)
                    ' The employee's own limit for the FromDate year is asked for first. A result
                    ' of -1 falls back to the type's YearlyLimit.
                    Dim Allowed As Double = EmployeeLeaveManagement.GetEmployeeLeaveLimitByLeaveTypeID(EmployeeId, LeaveType.LeaveTypeId, CStr(LeaveEntry.FromDate.Year), ErrObj)
                    If Allowed = -1 Then Allowed = LeaveType.YearlyLimit
                    ' With a limit of 12, 11 days already taken and a new 2-day leave, 12 - 11 - 2
                    ' = -1, so the employee is listed and skipped. Types that allow a negative
                    ' balance skip this check. The whole leave counts in its FromDate year, even
                    ' if it runs into the next year.
                    If Not LeaveType.IsAllowNegativeBalance AndAlso Allowed - LeaveTaken(EmployeeId, LeaveType.LeaveTypeId, LeaveEntry.FromDate.Year) - Days < 0 Then
                        NegativeBalanceList.Add(EmployeeId)
                        Continue For
                    End If
                    ' The same LeaveEntry object is reused for every employee, so after the loop
                    ' EmployeeId holds the last employee inserted.
                    LeaveEntry.EmployeeId = EmployeeId
                    ' CreatedDate is set only when it is empty. All rows of one call therefore
                    ' share the first timestamp, and a preset value is kept.
                    If LeaveEntry.CreatedDate = Date.MinValue Then LeaveEntry.CreatedDate = Now
                    LeaveEntry.LastModifiedDate = Now
                    ' Each insert is a separate statement. An exception ends the loop with the
                    ' earlier employees already entered.
                    DatabaseConnection.InsertEntity("LeaveEntries", LeaveEntry, "LeaveEntryId")
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The days of the type an employee took in a year.</summary>
        Friend Shared Function LeaveTaken(ByVal EmployeeId As Integer, ByVal LeaveTypeId As Integer, ByVal Year As Integer) As Double
            ' Only FromDate decides the year, and the upper bound is exclusive, so a leave
            ' starting on the last day of a year counts wholly in that year.
            Dim Taken As Double = 0
            For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT FromDate, ToDate, LeaveStatus FROM LeaveEntries WHERE EmployeeId=@p0 AND LeaveTypeId=@p1 AND FromDate>=@p2 AND FromDate<@p3", EmployeeId, LeaveTypeId, New Date(Year, 1, 1), New Date(Year + 1, 1, 1)).Rows
                ' Uses the same inclusive day count and DayShare as AddLeaveEntry, so both sides
                ' of the balance check count days alike.
                Taken += ((CDate(Row("ToDate")).Date - CDate(Row("FromDate")).Date).TotalDays + 1) * DayShare(CStr(Row("LeaveStatus")))
            Next
            Return Taken
        End Function

        Public Shared Sub UpdateLeaveEntryById(ByRef LeaveEntry As LeaveEntry, ByRef ErrObj As ErrorObj)
            Try
                ' EmployeeId and CreatedDate are not updated, dates are stored without a time
                ' part, and LastModifiedDate becomes the current time. IsApproved is turned into a
                ' boolean: "1" gives True through Val, "True" in any letter case gives True
                ' through the text test, and "0" or "" gives False.
                DatabaseConnection.ExecuteNonQuery("UPDATE LeaveEntries SET LeaveTypeId=@p0, FromDate=@p1, ToDate=@p2, LeaveStatus=@p3, LeaveDuration=@p4, Remarks=@p5, ApprovedBy=@p6, IsApproved=@p7, LastModifiedBy=@p8, LastModifiedDate=@p9 WHERE LeaveEntryId=@p10",
                    LeaveEntry.LeaveTypeId, LeaveEntry.FromDate.Date, LeaveEntry.ToDate.Date, LeaveEntry.LeaveStatus, LeaveEntry.LeaveDuration, LeaveEntry.Remarks, LeaveEntry.ApprovedBy, CInt(Val(LeaveEntry.IsApproved)) <> 0 OrElse LeaveEntry.IsApproved.ToLower() = "true", LeaveEntry.LastModifiedBy, Now, LeaveEntry.LeaveEntryId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLeaveEntryDetailsById(ByRef LeaveEntry As LeaveEntry, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT l.*, e.EmployeeName, e.EmployeeCode, t.LeaveTypeSName FROM LeaveEntries l LEFT JOIN Employees e ON e.EmployeeId=l.EmployeeId LEFT JOIN LeaveTypes t ON t.LeaveTypeId=l.LeaveTypeId WHERE l.LeaveEntryId=@p0", LeaveEntry.LeaveEntryId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Leave entry not found." Else DatabaseConnection.FillEntity(LeaveEntry, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Finds the employee's leave of the same type starting the same day (for the import to update it).</summary>
        Public Shared Function GetLeaveEntryIfExists(ByVal LeaveEntry As LeaveEntry, ByRef Found As DataTable) As String
            Try
                ' An existing entry is matched on employee, type and the exact FromDate day, so
                ' Found may be empty. The function returns "" on success, else the error text.
                Found = DatabaseConnection.GetDataTable("SELECT * FROM LeaveEntries WHERE EmployeeId=@p0 AND LeaveTypeId=@p1 AND FromDate=@p2", LeaveEntry.EmployeeId, LeaveEntry.LeaveTypeId, LeaveEntry.FromDate.Date)
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        Public Shared Sub DeleteLeaveEntryById(ByVal IdList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Id As Object In IdList
                    ' Rows are deleted one at a time. A failure stops the loop, and the rows
                    ' deleted before it stay gone.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM LeaveEntries WHERE LeaveEntryId=@p0", CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes the employee's leaves on the day.</summary>
        Public Shared Sub DeleteEmployeeLeaveByEmployeeIdandDate(ByVal EmployeeId As Integer, ByVal Day As Date, ByRef ErrObj As ErrorObj)
            Try
                ' Any entry whose range covers the day is deleted whole. A five-day leave is
                ' removed entirely when its middle day is given.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM LeaveEntries WHERE EmployeeId=@p0 AND FromDate<=@p1 AND ToDate>=@p1", EmployeeId, Day.Date)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Function LeaveTable() As DataTable
            ' The inner join drops leaves of employees not found in the employee view. The leave's
            ' Remarks gets its own alias, LeaveRemarks, so it stays apart from any Remarks column
            ' the view brings.
            Return DatabaseConnection.GetDataTable("SELECT v.*, l.*, l.Remarks AS LeaveRemarks, t.LeaveTypeSName, t.LeaveTypeFName, t.YearlyLimit FROM LeaveEntries l JOIN (" & AttendenceManagement.EmployeeViewSql & ") v ON v.EmployeeId=l.EmployeeId LEFT JOIN LeaveTypes t ON t.LeaveTypeId=l.LeaveTypeId")
        End Function

        Public Shared Sub GetLeaveEntryDetailsWithFilterExperession(ByRef LeaveView As DataView, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal AscDesc As String = "")
            Try
                ' The sort text is built by SortBy from EmployeeCode and AscDesc, with FromDate as
                ' the second key.
                LeaveView = New DataView(AttendenceManagement.Scope(LeaveTable(), CompanyIdList, AccessInvisible, FilterExpression, AttendenceManagement.SortBy("EmployeeCode", AscDesc) & ", FromDate"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The leaves of the year of the employees in the filter.</summary>
        Public Shared Sub GetLeaveSummary(ByVal Year As Object, ByRef LeaveView As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByVal AccessInvisible As Boolean, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = AttendenceManagement.Scope(LeaveTable(), CompanyIdList, AccessInvisible, FilterExpression, "EmployeeCode")
                ' The year filter runs in the DataView over the already scoped table. For year Y
                ' it keeps FromDate from 1 January of Y up to, but not including, 1 January of
                ' Y+1. A Year that CInt cannot convert ends up in ErrObj.
                LeaveView = New DataView(Table, "FromDate>=#" & CInt(Year) & "-01-01# and FromDate<#" & CInt(Year) + 1 & "-01-01#", "EmployeeCode, FromDate", DataViewRowState.CurrentRows)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
