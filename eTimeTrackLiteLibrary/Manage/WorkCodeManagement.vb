Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The work codes a terminal offers with a punch.</summary>
    Public Class WorkCodeManagement

        Public Shared Sub GetWorkCodeList(ByRef WorkCodeView As DataView, ByRef ErrObj As ErrorObj)
            Try
                WorkCodeView = DatabaseConnection.GetDataTable("SELECT * FROM WorkCodes ORDER BY WorkCode").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetWorkCodeForCanteenList(ByRef WorkCodeView As DataView, ByRef ErrObj As ErrorObj)
            Try
                WorkCodeView = DatabaseConnection.GetDataTable("SELECT * FROM WorkCodes WHERE IsCanteen=1 ORDER BY WorkCode").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The work codes (Id = code, Name = its name).</summary>
        Public Shared Sub GetWorkCodeNamesList(ByRef WorkCodeList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT WorkCode, WorkCodeName FROM WorkCodes ORDER BY WorkCode").Rows
                    WorkCodeList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteWorkCode(ByVal Id As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM WorkCodes WHERE Id=@p0", Id)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
