Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The SMS gateway settings (the gateway is called by HTTP GET on its URL).</summary>
    Public Class SMSManagement

        Public Shared Sub GetSMSDetails(ByRef SMSDetails As SMSDetails, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM SMSDetails LIMIT 1")
                If Table.Rows.Count > 0 Then DatabaseConnection.FillEntity(SMSDetails, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateSMSDetails(ByVal SMSDetails As SMSDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM SMSDetails")
                DatabaseConnection.InsertEntity("SMSDetails", SMSDetails, "")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Sends each employee marked absent between the two dates (yyyy-MM-dd, the attendance
        ''' calculated) an SMS: an HTTP GET on the gateway URL, its number marker 1717171717 replaced
        ''' by the employee's contact number and $$SMSTextMessage$$ by the absent text format with the
        ''' employee's code, name and date. The run date is kept as the last run.</summary>
        Public Shared Sub SendAbsenteeSMS(ByRef ErrObj As ErrorObj, ByVal SMSDetails As SMSDetails, ByVal FromDate As String, ByVal ToDate As String)
            Try
                Dim Absentees As DataTable = DatabaseConnection.GetDataTable("SELECT e.EmployeeCode, e.EmployeeName, e.ContactNo, a.AttendanceDate FROM AttendanceLogs a JOIN Employees e ON e.EmployeeId=a.EmployeeId WHERE a.Absent>0 AND a.AttendanceDate>=@p0 AND a.AttendanceDate<@p1 ORDER BY a.AttendanceDate, e.EmployeeCode", CDate(FromDate).Date, CDate(ToDate).Date.AddDays(1))
                For Each Row As DataRow In Absentees.Rows
                    If Convert.ToString(Row("ContactNo")).Trim() = "" Then Continue For
                    Dim Text As String = SMSDetails.AbsentTextFormat.Replace("<<<EmployeeCode>>>", CStr(Row("EmployeeCode"))).Replace("<<<EmployeeName>>>", Convert.ToString(Row("EmployeeName"))).Replace("<<<LogDate>>>", CDate(Row("AttendanceDate")).ToString("yyyy-MM-dd"))
                    Dim Url As String = SMSDetails.SMSURL.Replace("1717171717", Uri.EscapeDataString(CStr(Row("ContactNo")).Trim())).Replace("$$SMSTextMessage$$", Uri.EscapeDataString(Text))
                    Using Response As Net.WebResponse = Net.WebRequest.Create(Url).GetResponse()
                    End Using
                Next
                SMSDetails.LastRunDate = ToDate
                DatabaseConnection.ExecuteNonQuery("UPDATE SMSDetails SET LastRunDate=@p0", ToDate)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
