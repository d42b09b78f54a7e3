Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>Logins, their companies and permissions.</summary>
    Public Class UserManagement

        ''' <summary>Stamps the running product version into the master settings.</summary>
        Public Shared Sub AutoUpdateProductVersion(ByRef ErrObj As ErrorObj)
            ' An ErrObj of Nothing is replaced by a new one, which the caller receives through
            ' ByRef. The next three methods do the same.
            ErrObj = If(ErrObj, New ErrorObj)
            Try
                ' There is no WHERE clause, so every MasterSettings row gets this fixed text.
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET Version=@p0", "eTimeTrackLite 10.0")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Reads whether the login's stored password is in the local form (1) or still in the older one (0).</summary>
        Public Shared Sub CheckForMigratedToOtherCryptography(ByRef User As User, ByRef ErrObj As ErrorObj)
            ErrObj = If(ErrObj, New ErrorObj)
            Try
                ' A Nothing result leaves the flag on User as it was. A DBNull value fails CInt
                ' and ends up in ErrObj.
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
                ' Login and password are matched as stored, so User.Password must already be in
                ' the stored form.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Users WHERE Login=@p0 AND Password=@p1", User.Login, User.Password)
                ' A wrong login or password is not an error: no message is set, and UserId 0 is
                ' the only sign, so callers must test UserId.
                If Table.Rows.Count = 0 Then
                    User.UserId = 0
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(User, Table.Rows(0))
                ' FillEntity has just read the flag from the row. If the row is still at 0 and the
                ' caller supplied NewPassword, that password is stored with the flag set to 1, and
                ' User is updated to match; later logins then skip this step.
                If User.MigrateToOtherCryptography = 0 AndAlso User.NewPassword <> "" Then
                    DatabaseConnection.ExecuteNonQuery("UPDATE Users SET Password=@p0, MigrateToOtherCryptography=1 WHERE UserId=@p1", User.NewPassword, User.UserId)
                    User.Password = User.NewPassword
                    User.MigrateToOtherCryptography = 1
                End If
                ' Companies and permissions are loaded only for a matching login, after any
                ' password change.
                LoadCompaniesAndPermissions(User)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Sub LoadCompaniesAndPermissions(ByVal User As User)
            Dim Companies As DataTable
            ' Admins get every company, and other users only their UserCompanies rows. The same
            ' split is made for permissions below.
            If User.IsAdmin Then
                Companies = DatabaseConnection.GetDataTable("SELECT CompanyId FROM Companies ORDER BY CompanyId")
            Else
                Companies = DatabaseConnection.GetDataTable("SELECT CompanyId FROM UserCompanies WHERE UserId=@p0 ORDER BY CompanyId", User.UserId)
            End If
            User.CompanyList = New ArrayList
            ' CompanyList keeps the ids as ints, and CompanyIdList holds the same ids joined by
            ' commas; for example, companies 1, 3 and 7 give "1,3,7".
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
            ' PermissionList and PermissionNameList are filled in the same PermissionId order, so
            ' index i in both refers to the same permission.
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
                ' Both passwords go through the same encryption, so the WHERE compares stored
                ' forms. A result of 0 is read as a wrong old password, which is also what an
                ' unknown UserId gives. A successful change also sets the flag to 1.
                Dim Changed As Integer = DatabaseConnection.ExecuteNonQuery("UPDATE Users SET Password=@p0, MigrateToOtherCryptography=1 WHERE UserId=@p1 AND Password=@p2", Utilities.EncryptPassword.getEncryptedPassword(NewPassword), UserId, Utilities.EncryptPassword.getEncryptedPassword(OldPassword))
                If Changed = 0 Then ErrObj.Message = "Old password is not correct."
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The users screen's grid: UserId, LoginName, Role. Users who may see invisible
        ''' companies are listed only to users who may too.</summary>
        Public Shared Sub GetUsersList(ByRef View As DataView, ByVal AccessInvisible As Boolean, ByRef ErrObj As ErrorObj)
            Try
                ' ISWebAPI=0 leaves web API logins out. When AccessInvisible is passed as True the
                ' parenthesis passes for every row; otherwise rows with AccessInvisible set are
                ' dropped.
                View = DatabaseConnection.GetDataTable("SELECT UserId, Login AS LoginName, RoleName AS Role FROM Users WHERE ISWebAPI=0 AND (@p0=1 OR AccessInvisible=0) ORDER BY UserId", AccessInvisible).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Loads a user by UserId with its company ids and permission ids.</summary>
        Public Shared Sub GetUserDetails(ByRef User As User, ByRef ErrObj As ErrorObj)
            Try
                ' Unlike the login path, admins are not widened to all companies and permissions.
                ' Only their UserCompanies and UserPermissions rows are listed, and CompanyIdList
                ' and the permission names are not set.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Users WHERE UserId=@p0", User.UserId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "User not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(User, Table.Rows(0))
                User.CompanyList = New ArrayList
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT CompanyId FROM UserCompanies WHERE UserId=@p0 ORDER BY CompanyId", User.UserId).Rows
                    User.CompanyList.Add(CInt(Row("CompanyId")))
                Next
                User.PermissionList = New ArrayList
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT PermissionId FROM UserPermissions WHERE UserId=@p0 ORDER BY PermissionId", User.UserId).Rows
                    User.PermissionList.Add(CInt(Row("PermissionId")))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Sub SaveCompaniesAndPermissions(ByVal User As User)
            ' Both link sets are cleared and rewritten from User, not merged. CompanyList and
            ' PermissionList must therefore not be Nothing, since For Each would throw, and must
            ' hold ids that CInt converts.
            DatabaseConnection.ExecuteNonQuery("DELETE FROM UserCompanies WHERE UserId=@p0", User.UserId)
            DatabaseConnection.ExecuteNonQuery("DELETE FROM UserPermissions WHERE UserId=@p0", User.UserId)
            For Each CompanyId As Object In User.CompanyList
                DatabaseConnection.ExecuteNonQuery("INSERT INTO UserCompanies (UserId, CompanyId) VALUES (@p0,@p1)", User.UserId, CInt(CompanyId))
            Next
            For Each PermissionId As Object In User.PermissionList
                DatabaseConnection.ExecuteNonQuery("INSERT INTO UserPermissions (UserId, PermissionId) VALUES (@p0,@p1)", User.UserId, CInt(PermissionId))
            Next
        End Sub

        Private Shared Function Validate(ByVal User As User) As String
            ' The checks run in this order, and the first failing check's message is returned. The
            ' login must be unique among users other than this UserId, so an update may keep its
            ' own login.
            If User.Login = "" Then Return "Please enter the login name."
            If User.Password = "" Then Return "Please enter the password."
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Users WHERE Login=@p0 AND UserId<>@p1", User.Login, User.UserId)) > 0 Then Return "Login name already exists."
            Return ""
        End Function

        ''' <summary>Adds a user (the password comes encrypted) with its companies and permissions.</summary>
        Public Shared Sub AddUser(ByRef User As User, ByRef ErrObj As ErrorObj)
            Try
                ' ErrObj must already exist here, since this method does not create it. Its
                ' Message is overwritten with Validate's result, which clears any earlier text
                ' when the user is valid.
                ErrObj.Message = Validate(User)
                If ErrObj.Message <> "" Then Exit Sub
                ' Insert gives back the new UserId, which SaveCompaniesAndPermissions needs for
                ' the link rows. New users start with the flag at 1, so the login's migration step
                ' does not apply to them.
                User.UserId = DatabaseConnection.Insert("INSERT INTO Users (Login, Password, RoleName, IsAdmin, AccessInvisible, ISWebAPI, MigrateToOtherCryptography) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,1)", User.Login, User.Password, User.RoleName, User.IsAdmin, User.AccessInvisible, User.ISWebAPI)
                SaveCompaniesAndPermissions(User)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Updates a user with its companies and permissions.</summary>
        Public Shared Sub UpdateUser(ByVal User As User, ByVal LoginUser As User, ByRef ErrObj As ErrorObj)
            Try
                ErrObj.Message = Validate(User)
                If ErrObj.Message <> "" Then Exit Sub
                ' Password is written as given, so it must already be in the stored form. The
                ' migration flag is not touched.
                DatabaseConnection.ExecuteNonQuery("UPDATE Users SET Login=@p0, Password=@p1, RoleName=@p2, IsAdmin=@p3, AccessInvisible=@p4, ISWebAPI=@p5 WHERE UserId=@p6", User.Login, User.Password, User.RoleName, User.IsAdmin, User.AccessInvisible, User.ISWebAPI, User.UserId)
                SaveCompaniesAndPermissions(User)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a user with its companies and permissions.</summary>
        Public Shared Sub DeleteUser(ByVal UserId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The user row and both link sets are removed by UserId; an unknown id deletes
                ' nothing and sets no message.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Users WHERE UserId=@p0", UserId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM UserCompanies WHERE UserId=@p0", UserId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM UserPermissions WHERE UserId=@p0", UserId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
