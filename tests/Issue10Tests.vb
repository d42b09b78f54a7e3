Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>002 alraFen, the online downloader: its settings, grid ticks and employee look-ups.</summary>
<Collection("Database")>
Public Class Issue10Tests

    <Fact>
    Public Sub DownloaderSettingsAreSavedAndReadBack()
        Using Db As New TestDatabase
            DatabaseConnection.SaveDownloaderSettings(5, True, "/tmp/logs", True, "admin", "secret")
            Dim Interval As Integer, Text As Boolean, Folder As String = "", AutoLogin As Boolean, User As String = "", Password As String = ""
            DatabaseConnection.GetDownloaderSettings(Interval, Text, Folder, AutoLogin, User, Password)
            Assert.Equal(New Object() {5, True, "/tmp/logs", True, "admin", "secret"}, New Object() {Interval, Text, Folder, AutoLogin, User, Password})
            Assert.NotEqual("secret", DatabaseConnection.ExecuteScalar("SELECT Password FROM DownloaderSettings"))
        End Using
    End Sub

    <Fact>
    Public Sub GridTickIsKeptPerDevice()
        Using Db As New TestDatabase
            Dim First As Integer = DatabaseConnection.Insert("INSERT INTO Devices (DeviceSName) VALUES ('A')")
            Dim Second As Integer = DatabaseConnection.Insert("INSERT INTO Devices (DeviceSName) VALUES ('B')")
            Dim ErrObj As New ErrorObj
            DeviceManagement.UpdateDeviceCheckStateById("True", Second, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal("True", DatabaseConnection.ExecuteScalar("SELECT C1 FROM Devices WHERE DeviceId=@p0", Second))
            Assert.Null(DatabaseConnection.ExecuteScalar("SELECT C1 FROM Devices WHERE DeviceId=@p0", First))
        End Using
    End Sub

    <Fact>
    Public Sub PunchCodeFindsItsEmployeeOrRaisesTheAlert()
        Using Db As New TestDatabase
            Dim Id As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, DeviceCode, CompanyId) VALUES ('E-7', '7', 1)")
            Dim Code As String = "", ErrObj As New ErrorObj
            EmployeeManagement.GetEmployeeCodeByEmployeeDeviceCode("7", Code, ErrObj)
            Assert.Equal("E-7", Code)

            Dim EmployeeId As Integer, ErrorMsg As String = "", IsPlaySound As Integer
            EmployeeManagement.GetEmployeeIdbyDeviceCodeForWeb("7", 1, EmployeeId, ErrObj, ErrorMsg, IsPlaySound)
            Assert.Equal(New Object() {Id, "", 0}, New Object() {EmployeeId, ErrorMsg, IsPlaySound})
            EmployeeManagement.GetEmployeeIdbyDeviceCodeForWeb("8", 1, EmployeeId, ErrObj, ErrorMsg, IsPlaySound)
            Assert.Equal(New Object() {0, 1}, New Object() {EmployeeId, IsPlaySound})
            Assert.NotEqual("", ErrorMsg)
            Assert.Equal("", ErrObj.Message)
        End Using
    End Sub
End Class
