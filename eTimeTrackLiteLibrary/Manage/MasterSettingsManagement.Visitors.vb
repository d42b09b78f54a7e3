Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>The folders of eVisitorTrack's photos and fingerprint images.</summary>
    Partial Public Class MasterSettingsManagement

        ''' <summary>
        ''' The column name is joined into the SQL text while the path goes in as a parameter; the
        ''' three methods below pass fixed names. With no WHERE clause every MasterSettings row gets
        ''' the path.
        ''' </summary>
        Private Shared Sub UpdatePath(ByVal Column As String, ByVal Path As String, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET " & Column & "=@p0", Path)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Errors reach the caller only through ErrObj, since UpdatePath catches them.
        ''' </summary>
        Public Shared Sub UpdateVisitorPhotoPath(ByVal Path As String, ByRef ErrObj As ErrorObj)
            UpdatePath("VisitorPhotoPath", Path, ErrObj)
        End Sub

        Public Shared Sub UpdateVisitorFingerPrintPath(ByVal Path As String, ByRef ErrObj As ErrorObj)
            UpdatePath("VisitorFingerPrintPath", Path, ErrObj)
        End Sub

        Public Shared Sub UpdateVehiclePhotoPath(ByVal Path As String, ByRef ErrObj As ErrorObj)
            UpdatePath("VehiclePhotoPath", Path, ErrObj)
        End Sub

    End Class
End Namespace
