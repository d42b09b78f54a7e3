Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common
Imports Xunit

<Collection("Database")>
Public Class FoundationTests

    <Fact>
    Public Sub FreshDatabaseHoldsTheFirstRows()
        Using Db As New TestDatabase
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Companies"))
            Assert.Equal("admin", DatabaseConnection.ExecuteScalar("SELECT Login FROM Users"))
            Assert.Equal("", DatabaseConnection.ExecuteScalar("SELECT License FROM MasterSettings"))
        End Using
    End Sub

    <Fact>
    Public Sub AdministratorLogsIn()
        Using Db As New TestDatabase
            Dim User As New User With {.Login = "admin", .Password = Utilities.EncryptPassword.getEncryptedPassword("admin")}
            Dim ErrObj As New ErrorObj
            Manage.UserManagement.GetLoginDetails(User, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.NotEqual(0, User.UserId)
            Assert.Equal("1", User.CompanyIdList)
            Assert.Contains("MasterSettings", User.PermissionNameList)
        End Using
    End Sub
End Class
