Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ' The online downloader's members of DeviceManagement: the tick of a device in its grid, given as text.
    Partial Public Class DeviceManagement

        ''' <summary>Keeps a device's tick in the downloader's grid: "True" or "False" in the C1 column,
        ''' which the grid reads back from GetDeviceDetails.</summary>
        Public Shared Sub UpdateDeviceCheckStateById(ByVal CheckStatus As String, ByVal DeviceId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET C1=@p0 WHERE DeviceId=@p1", CheckStatus, DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
