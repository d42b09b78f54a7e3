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

    End Class
End Namespace
