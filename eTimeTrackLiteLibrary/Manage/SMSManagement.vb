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

    End Class
End Namespace
