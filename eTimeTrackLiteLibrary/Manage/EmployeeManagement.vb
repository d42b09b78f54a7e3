Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>Employees: their records, lists, codes in the devices and other details.</summary>
    Public Class EmployeeManagement

        ''' <summary>How many employees and devices are stored, for the licence limits.</summary>
        Public Shared Sub GetEmployeeAndDeviceCount(ByRef EmployeeCount As Integer, ByRef DeviceCount As Integer, ByRef ErrObj As ErrorObj)
            Try
                EmployeeCount = CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees"))
                DeviceCount = CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Devices"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
