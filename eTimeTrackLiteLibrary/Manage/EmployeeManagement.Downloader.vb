Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ' The online downloader's members of EmployeeManagement (issue 10); the lead folds them into EmployeeManagement.vb.
    Partial Public Class EmployeeManagement

        ''' <summary>The employee code of the employee enrolled in the devices under a device code; "" when none is.</summary>
        Public Shared Sub GetEmployeeCodeByEmployeeDeviceCode(ByVal DeviceCode As String, ByRef EmployeeCode As String, ByRef ErrObj As ErrorObj)
            Try
                EmployeeCode = CStr(If(DatabaseConnection.ExecuteScalar("SELECT EmployeeCode FROM Employees WHERE EmployeeCodeInDevice=@p0", DeviceCode), ""))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The id of the employee a downloaded punch belongs to, among the companies the user
        ''' may see. A code no such employee holds gives id 0, a message and the alert sound flag.</summary>
        Public Shared Sub GetEmployeeIdbyDeviceCodeForWeb(ByVal DeviceCode As String, ByVal UserId As Integer, ByRef EmployeeId As Integer, ByRef ErrObj As ErrorObj, ByRef ErrorMsg As String, ByRef IsPlaySound As Integer)
            Try
                EmployeeId = CInt(If(DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE EmployeeCodeInDevice=@p0 AND (CompanyId IN (SELECT CompanyId FROM UserCompanies WHERE UserId=@p1) OR (SELECT IsAdmin FROM Users WHERE UserId=@p1)=1) ORDER BY EmployeeId LIMIT 1", DeviceCode, UserId), 0))
                If EmployeeId = 0 Then
                    ErrorMsg = "No employee holds the device code " & DeviceCode & "."
                    IsPlaySound = 1
                Else
                    ErrorMsg = ""
                    IsPlaySound = 0
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
