Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The audit trail.</summary>
    Public Class AuditLogManagement

        ''' <summary>Records an audit entry; a failure to record never stops the caller.</summary>
        Public Shared Sub AddAuditLogDetails(ByVal AuditLog As AuditLogs)
            Try
                DatabaseConnection.InsertEntity("AuditLogs", AuditLog, "AuditLogId")
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>The audit entries of one type in a month (newest first, at most TopCount), with the
        ''' screen's date filter ("dl.LogDateTime >= #...#", dl being the log table) applied.</summary>
        Public Shared Sub GetAuditLogList(ByRef View As DataView, ByVal Month As String, ByVal Year As String, ByVal AuditLogType As String, ByRef ErrObj As Data.Common.ErrorObj, ByVal TopCount As String, ByVal FilterExpression As String)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT AuditLogId, LogDateTime, UserName, IPAddress, OperationType, Description, AuditLogType, URLDetail FROM AuditLogs WHERE AuditLogType=@p0 AND strftime('%Y', LogDateTime)=@p1 AND CAST(strftime('%m', LogDateTime) AS INTEGER)=@p2 ORDER BY LogDateTime DESC, AuditLogId DESC LIMIT @p3", AuditLogType, Year, CInt(Month), CInt(TopCount))
                View = DatabaseConnection.FilterTable(Table, FilterExpression.Replace("dl.", "")).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
