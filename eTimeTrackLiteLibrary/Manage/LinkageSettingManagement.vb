Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The input-to-output linkages of the access controllers.</summary>
    Public Class LinkageSettingManagement

        Public Shared Sub AddLinkageSetting(ByVal Setting As LinkageSetting, ByRef ErrObj As ErrorObj)
            Try
                ' Inserted through InsertEntity with LinkageSettingId as the key column. As in
                ' each method here, errors go to ErrObj.Message instead of being thrown.
                DatabaseConnection.InsertEntity("LinkageSettings", Setting, "LinkageSettingId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateLinkageSetting(ByVal Setting As LinkageSetting, ByRef ErrObj As ErrorObj)
            Try
                ' The row is matched through UpdateEntity with LinkageSettingId as the key column.
                DatabaseConnection.UpdateEntity("LinkageSettings", Setting, "LinkageSettingId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteLinkageSetting(ByVal LinkageSettingId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Deletes only this one setting; no other table is touched.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM LinkageSettings WHERE LinkageSettingId=@p0", LinkageSettingId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLinkageSettings(ByRef SettingView As DataView, ByVal ControllerId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The id appears a second time as Id, next to all the columns. Only the given
                ' controller's settings are returned, in id order.
                SettingView = DatabaseConnection.GetDataTable("SELECT LinkageSettingId AS Id, * FROM LinkageSettings WHERE ControllerId=@p0 ORDER BY LinkageSettingId", ControllerId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLinkageSettingDetailsById(ByRef Setting As LinkageSetting, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM LinkageSettings WHERE LinkageSettingId=@p0", Setting.LinkageSettingId)
                ' A missing id is reported as a message, and the passed Setting is left as it was.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Linkage setting not found." Else DatabaseConnection.FillEntity(Setting, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
