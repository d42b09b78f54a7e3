Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Punches entered by hand (ManualEntries) and the punch list they share with the
    ''' downloaded device logs (DeviceLogs: DeviceLogId, DeviceId, UserId, LogDate, Direction, WorkCode).
    ''' A row of the list names its table in TableName.</summary>
    Public Class ManualEntryManagement

        ''' <summary>Enters the punch for each employee code in devices of EmployeeList.</summary>
        Public Shared Sub AddManualEntry(ByRef ManualEntry As ManualEntry, ByRef ErrObj As ErrorObj)
            ' Failures end up as text in ErrObj.Message and are not rethrown, so callers must
            ' check ErrObj after each call.
            Try
                ' A non-empty EmployeeList supplies the device codes to punch for; otherwise the
                ' entry's own UserId is the only one. Example: EmployeeList {"5","9"} inserts two
                ' rows, for 5 then 9; an empty list with UserId "7" inserts one.
                Dim Users As IEnumerable = If(ManualEntry.EmployeeList.Count > 0, CType(ManualEntry.EmployeeList, IEnumerable), New String() {ManualEntry.UserId})
                For Each UserId As Object In Users
                    ' The one ManualEntry object is rewritten for each code, so afterwards the
                    ' caller's object holds the last code of the list.
                    ManualEntry.UserId = CStr(UserId)
                    ' Nothing equals "" in Visual Basic, so an unset WorkCode is stored as "0"
                    ' too; GetManualEntryDetailsById applies the same default on load.
                    If ManualEntry.WorkCode = "" Then ManualEntry.WorkCode = "0"
                    ManualEntry.CreatedDate = Now
                    ManualEntry.LastModifiedDate = Now
                    ' Each row is its own insert: if one throws, the loop stops, rows already
                    ' inserted are not undone here and the remaining codes are skipped.
                    DatabaseConnection.InsertEntity("ManualEntries", ManualEntry, "ManualEntryId")
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Loads a punch of the list (ManualEntryId and EntryTableName as the list gives them).</summary>
        Public Shared Sub GetManualEntryDetailsById(ByRef ManualEntry As ManualEntry, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable
                ' Any name starting with DeviceLogs, backup names included, is read from the
                ' DeviceLogs table itself, with ManualEntryId taken as a DeviceLogId, since the
                ' list's first column holds either key.
                If IsDeviceLogTable(ManualEntry.EntryTableName) Then
                    ' The LogDate alias lets FillEntity put the punch time into ManualEntryDate,
                    ' the same property a manual entry uses.
                    Table = DatabaseConnection.GetDataTable("SELECT DeviceId, UserId, Direction, LogDate AS ManualEntryDate, WorkCode FROM DeviceLogs WHERE DeviceLogId=@p0", ManualEntry.ManualEntryId)
                Else
                    Table = DatabaseConnection.GetDataTable("SELECT * FROM ManualEntries WHERE ManualEntryId=@p0", ManualEntry.ManualEntryId)
                End If
                ' When no row matches, the message is set but the object keeps its old values, and
                ' the WorkCode default below still runs.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Log record not found." Else DatabaseConnection.FillEntity(ManualEntry, Table.Rows(0))
                If ManualEntry.WorkCode = "" Then ManualEntry.WorkCode = "0"
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' A device log takes only the five punch fields; IsApproved, EntryBy, EntryStatus and
        ''' LastModifiedDate are written for ManualEntries alone, LastModifiedDate as the time of
        ''' the update.
        ''' </summary>
        Public Shared Sub UpdateManualEntryById(ByRef ManualEntry As ManualEntry, ByRef ErrObj As ErrorObj)
            Try
                If IsDeviceLogTable(ManualEntry.EntryTableName) Then
                    DatabaseConnection.ExecuteNonQuery("UPDATE DeviceLogs SET DeviceId=@p0, UserId=@p1, Direction=@p2, LogDate=@p3, WorkCode=@p4 WHERE DeviceLogId=@p5", ManualEntry.DeviceId, ManualEntry.UserId, ManualEntry.Direction, ManualEntry.ManualEntryDate, ManualEntry.WorkCode, ManualEntry.ManualEntryId)
                Else
                    DatabaseConnection.ExecuteNonQuery("UPDATE ManualEntries SET DeviceId=@p0, UserId=@p1, Direction=@p2, ManualEntryDate=@p3, WorkCode=@p4, IsApproved=@p5, EntryBy=@p6, EntryStatus=@p7, LastModifiedDate=@p8 WHERE ManualEntryId=@p9", ManualEntry.DeviceId, ManualEntry.UserId, ManualEntry.Direction, ManualEntry.ManualEntryDate, ManualEntry.WorkCode, ManualEntry.IsApproved, ManualEntry.EntryBy, ManualEntry.EntryStatus, Now, ManualEntry.ManualEntryId)
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Device log tables come as "DeviceLogs" or, from the log backup, "DeviceLogs_month_year".</summary>
        Private Shared Function IsDeviceLogTable(ByVal TableName As String) As Boolean
            ' Case is ignored, so a lower-case backup name matches too; Nothing, "" and every
            ' other name send the callers here to ManualEntries.
            Return TableName IsNot Nothing AndAlso TableName.StartsWith("DeviceLogs", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Id must be the key of the table that TableName selects: a DeviceLogId for device log
        ''' names, otherwise a ManualEntryId.
        ''' </summary>
        Public Shared Sub DeleteManualEntryById(ByVal Id As Integer, ByRef ErrObj As ErrorObj, ByVal TableName As String)
            Try
                If IsDeviceLogTable(TableName) Then
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM DeviceLogs WHERE DeviceLogId=@p0", Id)
                Else
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM ManualEntries WHERE ManualEntryId=@p0", Id)
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Device logs and manual entries of a period, with TableName, device, approval (-1 or 0, as the forms filter it), attendance state (C4), verify mode (C5) and photo (FileName).</summary>
        Friend Shared Function PunchTable(ByVal FromDate As Date, ByVal ToDate As Date) As DataTable
            ' Both sources share the first SELECT's column names, so a manual row's ManualEntryId
            ' sits under DeviceLogId, its ManualEntryDate under LogDate and its CreatedDate under
            ' DownLoadDate; TableName tells them apart. Device logs always count as approved. The
            ' upper bound is the start of the day after ToDate, exclusive, so a ToDate of the 31st
            ' at 15:00 still takes every punch of the 31st. The LEFT JOIN keeps punches of devices
            ' missing from Devices, with null names.
            Return DatabaseConnection.GetDataTable("SELECT p.*, CASE WHEN p.IsApproved<>0 THEN 'Approved' ELSE 'Not Approved' END AS ApprovedStatus, d.DeviceSName, d.DeviceFName FROM (" &
                "SELECT DeviceLogId, DeviceId, UserId, LogDate, IFNULL(DownloadDate, LogDate) AS DownLoadDate, Direction, AttDirection, WorkCode, C4, C5, FileName, -1 AS IsApproved, 'DeviceLogs' AS TableName FROM DeviceLogs WHERE LogDate>=@p0 AND LogDate<@p1 UNION ALL " &
                "SELECT ManualEntryId, DeviceId, UserId, ManualEntryDate, IFNULL(CreatedDate, ManualEntryDate), Direction, '', WorkCode, '', '', '', CASE WHEN IsApproved<>0 THEN -1 ELSE 0 END, 'ManualEntries' FROM ManualEntries WHERE ManualEntryDate>=@p0 AND ManualEntryDate<@p1) p LEFT JOIN Devices d ON d.DeviceId=p.DeviceId ORDER BY p.LogDate", FromDate.Date, ToDate.Date.AddDays(1))
        End Function

        ''' <summary>The punches with the employee columns (matched by the employee's code in devices).</summary>
        Private Shared Function EmployeePunches(ByVal FromDate As Date, ByVal ToDate As Date, ByVal CompanyIdList As String, ByVal FilterExpression As String) As DataTable
            Dim Punches As DataTable = PunchTable(FromDate, ToDate)
            Dim Employees As DataTable = DatabaseConnection.GetDataTable(AttendenceManagement.EmployeeViewSql)
            ' Clone copies the punch columns without rows; employee columns are then added unless
            ' a punch column already has the name, in which case the punch column's type is kept.
            Dim Result As DataTable = Punches.Clone()
            For Each Column As DataColumn In Employees.Columns
                If Not Result.Columns.Contains(Column.ColumnName) Then Result.Columns.Add(Column.ColumnName, Column.DataType)
            Next
            Dim ByCode As New Dictionary(Of String, DataRow)
            For Each Employee As DataRow In Employees.Rows
                ' Codes are compared as strings, so "007" and "7" differ; if two employees share a
                ' code, the later row replaces the earlier one.
                ByCode(Convert.ToString(Employee("EmployeeCodeInDevice"))) = Employee
            Next
            For Each Punch As DataRow In Punches.Rows
                Dim Employee As DataRow = Nothing
                ' Punches whose UserId matches no employee code are left out of the result.
                If Not ByCode.TryGetValue(Convert.ToString(Punch("UserId")), Employee) Then Continue For
                Dim Row As DataRow = Result.NewRow()
                For Each Column As DataColumn In Employees.Columns
                    Row(Column.ColumnName) = Employee(Column)
                Next
                ' Punch values are copied after the employee values, so on a shared column name
                ' the punch value is the one kept.
                For Each Column As DataColumn In Punches.Columns
                    Row(Column.ColumnName) = Punch(Column)
                Next
                Result.Rows.Add(Row)
            Next
            Return AttendenceManagement.Scope(Result, CompanyIdList, True, FilterExpression)
        End Function

        ''' <summary>The punches of a month ("3", "2026") for the log records list.</summary>
        Public Shared Sub GetEmployeeLogDetailsWithFilterExperession(ByRef LogView As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal Month As String, ByVal Year As String)
            Try
                ' Year and Month must be numeric text; a month outside 1 to 12 makes the Date
                ' constructor throw, which lands in ErrObj.
                Dim First As New Date(CInt(Year), CInt(Month), 1)
                ' First.AddMonths(1).AddDays(-1) is the month's last day, e.g. Month "2" of a leap
                ' year gives the 29th; PunchTable then reads up to the start of the next month.
                Dim Table As DataTable = EmployeePunches(First, First.AddMonths(1).AddDays(-1), CompanyIdList, FilterExpression)
                ' frmDeviceLogs adds its own ApprovedStatus column to what it receives.
                Table.Columns.Remove("ApprovedStatus")
                LogView = New DataView(Table)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetEmployeeLogsForCustomExport(ByRef LogView As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal FromDate As Object, ByVal ToDate As Object)
            Try
                ' CDate takes dates or date text; a value it cannot convert throws and is reported
                ' in ErrObj.
                LogView = New DataView(EmployeePunches(CDate(FromDate), CDate(ToDate), CompanyIdList, FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The downloaded device logs of a period (for their backup).</summary>
        Public Shared Sub GetDeviceLogEntryDetailsByFromAndTodate(ByRef LogView As DataView, ByVal FromDate As Date, ByVal ToDate As Date, ByRef ErrObj As ErrorObj)
            Try
                ' Both kinds of punch are read, and the view then shows only rows marked
                ' 'DeviceLogs', sorted by LogDate; the manual entries stay in the underlying
                ' table.
                LogView = New DataView(PunchTable(FromDate, ToDate), "TableName='DeviceLogs'", "LogDate", DataViewRowState.CurrentRows)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Puts a backed-up punch back into the device logs unless it is there.</summary>
        Public Shared Sub RestoreDeviceLogs(ByVal ManualEntry As ManualEntry, ByRef ErrObj As ErrorObj)
            Try
                ' The duplicate test is an exact match on UserId and LogDate only; a log of the
                ' same user at the same time from another device counts as present and is not
                ' inserted.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs WHERE UserId=@p0 AND LogDate=@p1", ManualEntry.UserId, ManualEntry.ManualEntryDate)) = 0 Then
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction, WorkCode) VALUES (@p0,@p1,@p2,@p3,@p4)", ManualEntry.DeviceId, ManualEntry.UserId, ManualEntry.ManualEntryDate, ManualEntry.Direction, ManualEntry.WorkCode)
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The devices (id, short name) a punch may be entered for.</summary>
        Public Shared Sub GetManualEntriersDeviceList(ByRef DeviceList As ArrayList, ByRef ErrObj As ErrorObj, ByVal Purpose As String)
            ' Devices come as DeviceId and DeviceSName pairs sorted by short name, filled into
            ' DeviceList by ShiftManagement.FillList.
            ShiftManagement.FillList("SELECT DeviceId, DeviceSName FROM Devices ORDER BY DeviceSName", DeviceList, ErrObj)
        End Sub

        Public Shared Sub GetDeviceList(ByRef DeviceList As ArrayList, ByRef ErrObj As ErrorObj, ByVal Purpose As String)
            ShiftManagement.FillList("SELECT DeviceId, DeviceSName FROM Devices ORDER BY DeviceSName", DeviceList, ErrObj)
        End Sub

    End Class
End Namespace
