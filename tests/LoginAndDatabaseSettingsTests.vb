Imports System.IO
Imports System.Reflection
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>
''' The xUnit collection keeps these tests from running in parallel with others in the Database
''' collection, which share the test database.
''' </summary>
<Collection("Database")>
Public Class LoginAndDatabaseSettingsTests

    ' frmLogin keeps its trial file beside the program that runs it (here the test runner).
    Private Shared ReadOnly TrialFile As String = Path.Combine(Path.GetDirectoryName(Assembly.GetEntryAssembly().Location), "Random.dat")

    ''' <summary>
    ''' The login form is filled and clicked without being shown. Answer defaults to No, so any
    ''' question box is declined, such as the licence-key prompt on a fresh install.
    ''' </summary>
    Private Shared Function LogIn(ByVal Name As String, ByVal Password As String, Optional ByVal Answer As DialogResult = DialogResult.No) As FormDriver
        Dim Form As New eTimeTrackLite.frmLogin
        Form.txt_LoginName.Text = Name
        Form.txt_password.Text = Password
        Dim Driver As New FormDriver With {.Answer = Answer}
        Driver.Click(Form, "btn_Login_Click")
        Return Driver
    End Function

    ''' <summary>
    ''' Attributes are reset first because File.Delete refuses a read-only file.
    ''' </summary>
    Private Shared Sub ResetTrialFile()
        If File.Exists(TrialFile) Then
            File.SetAttributes(TrialFile, FileAttributes.Normal)
            File.Delete(TrialFile)
        End If
    End Sub

    <Fact>
    Public Sub FreshDatabaseHoldsTheFirstRows()
        Using Db As New TestDatabase
            ' A fresh database is seeded with one company, the admin user and an empty License.
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Companies"))
            Assert.Equal("admin", DatabaseConnection.ExecuteScalar("SELECT Login FROM Users"))
            Assert.Equal("", DatabaseConnection.ExecuteScalar("SELECT License FROM MasterSettings"))
        End Using
    End Sub

    <Fact>
    Public Sub LoginRefusesAnEmptyName()
        Using Db As New TestDatabase
            ' A name of only spaces counts as empty.
            Dim Driver As FormDriver = LogIn("  ", "admin")
            Assert.Equal({"Error|Please Enter Login Name."}, Driver.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPasswordAndAuditsIt()
        Using Db As New TestDatabase
            Dim Driver As FormDriver = LogIn("admin", "wrong")
            Assert.Equal({"Error|Can't Login, Invalid UserName or Password."}, Driver.Shown)
            ' A failed login is still written to AuditLogs under the name that was tried.
            Assert.Equal("Failure.", DatabaseConnection.ExecuteScalar("SELECT Description FROM AuditLogs WHERE UserName='admin'"))
        End Using
    End Sub

    <Fact>
    Public Sub AdministratorLogsInUnderEvaluationOnAFreshInstall()
        Using Db As New TestDatabase
            ' With no trial file, the install counts as fresh; the warning below is answered No.
            ResetTrialFile()
            Dim Driver As FormDriver = LogIn("admin", "admin")
            Assert.Equal({"Warning|Evaluation period will be expired in 7 days. Do you want to Update Your LicenseKey Now ?"}, Driver.Shown)
            Assert.True(eTimeTrackLite.Main.UnderEvaluation)
            Assert.NotEqual(0, eTimeTrackLite.Main.objLoginUser.UserId)
            Assert.True(File.Exists(TrialFile))
            Assert.Equal("Success.", DatabaseConnection.ExecuteScalar("SELECT Description FROM AuditLogs WHERE UserName='admin'"))
            ' The trial file is removed again so it cannot affect other tests.
            ResetTrialFile()
        End Using
    End Sub

    <Fact>
    Public Sub LoginIsRefusedOnceTheEvaluationHasExpired()
        Using Db As New TestDatabase
            ResetTrialFile()
            ' Both the ExpiryDate and the encrypted trial file give yesterday's date, so the
            ' evaluation counts as expired.
            DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET ExpiryDate=@p0", Date.Today.AddDays(-1))
            File.WriteAllText(TrialFile, Utilities.Encryption64.Encrypt(Now.AddDays(-1).ToString("yyyy-MM-dd") & "_0", "torraniaER1234") & Environment.NewLine)
            Dim Driver As FormDriver = LogIn("admin", "admin")
            ' A form is recorded as Name|Text, so the expired-licence form is found by its name.
            Assert.Contains(Driver.Shown, Function(Text) Text.StartsWith("frmLicenseExpiredForm|"))
            Assert.Null(eTimeTrackLite.Main.objLoginUser)
            ResetTrialFile()
        End Using
    End Sub

    <Fact>
    Public Sub ChangePasswordNeedsTheOldOneAndTakesTheNew()
        Using Db As New TestDatabase
            ' Only UserId is needed; the old password is checked against that user's stored row.
            eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1}
            Dim Form As New eTimeTrackLite.frmChangePassword
            Form.txt_OldPassword.Text = "wrong"
            Form.txt_NewPassword.Text = "secret"
            Form.txt_ConfirmPassword.Text = "secret"
            Dim Driver As New FormDriver
            ' The first save fails on the wrong old password, the second succeeds with "admin".
            Driver.Click(Form, "btn_Save_Click")
            Form.txt_OldPassword.Text = "admin"
            Driver.Click(Form, "btn_Save_Click")
            Assert.Equal({"Error|Old password is not correct.", "Success|Password changed successfully."}, Driver.Shown)
            ' The password is stored in the form EncryptPassword produces, not as typed.
            Assert.Equal(Utilities.EncryptPassword.getEncryptedPassword("secret"), DatabaseConnection.ExecuteScalar("SELECT Password FROM Users WHERE UserId=1"))
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseSettingsAreSavedAndReadBack()
        Using Db As New TestDatabase
            Dim Form As New eTimeTrackLite.frmDatabaseSettings
            Dim DatabaseFile As String = Path.Combine(Db.Folder, "other.mdb")
            Form.txt_DatabasePath.Text = DatabaseFile
            Dim Driver As New FormDriver
            ' Saving switches the connection to the new path and creates that database, already
            ' holding its first user.
            Driver.Click(Form, "btn_Save_Click")
            Assert.Equal(DatabaseFile, DatabaseConnection.DatabasePath())
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Users"))
            Assert.True(File.Exists(DatabaseFile))
        End Using
    End Sub
End Class
