Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>Logins, their companies and permissions.</summary>
    Public Class UserManagement

        ''' <summary>Stamps the running product version into the master settings.</summary>
        Public Shared Sub AutoUpdateProductVersion(ByRef ErrObj As ErrorObj)
            ErrObj = If(ErrObj, New ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET Version=@p0", "eTimeTrackLite 10.0")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Reads whether the login's stored password is in the local form (1) or still in the older one (0).</summary>
        Public Shared Sub CheckForMigratedToOtherCryptography(ByRef User As User, ByRef ErrObj As ErrorObj)
            ErrObj = If(ErrObj, New ErrorObj)
            Try
                Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT MigrateToOtherCryptography FROM Users WHERE Login=@p0", User.Login)
                If Value IsNot Nothing Then User.MigrateToOtherCryptography = CInt(Value)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Finds the user by login and encrypted password. UserId stays 0 when they do not match.</summary>
        Public Shared Sub GetLoginDetails(ByRef User As User, ByRef ErrObj As ErrorObj)
            ErrObj = If(ErrObj, New ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Users WHERE Login=@p0 AND Password=@p1", User.Login, User.Password)
                If Table.Rows.Count = 0 Then
                    User.UserId = 0
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(User, Table.Rows(0))
                If User.MigrateToOtherCryptography = 0 AndAlso User.NewPassword <> "" Then
                    DatabaseConnection.ExecuteNonQuery("UPDATE Users SET Password=@p0, MigrateToOtherCryptography=1 WHERE UserId=@p1", User.NewPassword, User.UserId)
                    User.Password = User.NewPassword
                    User.MigrateToOtherCryptography = 1
                End If
                LoadCompaniesAndPermissions(User)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Sub LoadCompaniesAndPermissions(ByVal User As User)
            Dim Companies As DataTable
            If User.IsAdmin Then
                Companies = DatabaseConnection.GetDataTable("SELECT CompanyId FROM Companies ORDER BY CompanyId")
            Else
                Companies = DatabaseConnection.GetDataTable("SELECT CompanyId FROM UserCompanies WHERE UserId=@p0 ORDER BY CompanyId", User.UserId)
            End If
            User.CompanyList = New ArrayList
            Dim Ids As New List(Of String)
            For Each Row As DataRow In Companies.Rows
                User.CompanyList.Add(CInt(Row("CompanyId")))
                Ids.Add(CStr(Row("CompanyId")))
            Next
            User.CompanyIdList = String.Join(",", Ids)
            Dim Permissions As DataTable
            If User.IsAdmin Then
                Permissions = DatabaseConnection.GetDataTable("SELECT PermissionId, PermissionName FROM Permissions ORDER BY PermissionId")
            Else
                Permissions = DatabaseConnection.GetDataTable("SELECT p.PermissionId, p.PermissionName FROM Permissions p JOIN UserPermissions u ON u.PermissionId=p.PermissionId WHERE u.UserId=@p0 ORDER BY p.PermissionId", User.UserId)
            End If
            User.PermissionList = New ArrayList
            User.PermissionNameList = New List(Of String)
            For Each Row As DataRow In Permissions.Rows
                User.PermissionList.Add(CInt(Row("PermissionId")))
                User.PermissionNameList.Add(CStr(Row("PermissionName")))
            Next
        End Sub

        ''' <summary>Replaces the password of a user when the old one matches.</summary>
        Public Shared Sub ChangePassword(ByVal UserId As Integer, ByVal OldPassword As String, ByVal NewPassword As String, ByRef ErrObj As ErrorObj)
            ErrObj = If(ErrObj, New ErrorObj)
            Try
                Dim Changed As Integer = DatabaseConnection.ExecuteNonQuery("UPDATE Users SET Password=@p0, MigrateToOtherCryptography=1 WHERE UserId=@p1 AND Password=@p2", Utilities.EncryptPassword.getEncryptedPassword(NewPassword), UserId, Utilities.EncryptPassword.getEncryptedPassword(OldPassword))
                If Changed = 0 Then ErrObj.Message = "Old password is not correct."
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
