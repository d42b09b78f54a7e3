Imports System.IO
Imports System.Reflection
Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>A terminal an upload connects is disconnected when the run ends.</summary>
<Collection("Database")>
Public Class UploadDisconnectsTerminalTests

    ''' <summary>The terminal "Gate" at 127.0.0.1 (TFT, fingerprint version 10, firmware "Ver 6", the
    ''' product code given) and Asha (code in devices 101) with one version 10 template; the device
    ''' row is activated when Activated.</summary>
    Private Shared Function Gate(ByVal Db As TestDatabase, ByVal ProductCode As String, ByVal Activated As Boolean) As Integer
        ' The forms read this logged-in user. No company is set on the employee here.
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .IsAdmin = True}
        ' TerminalFile.Folder is pointed inside the test's own folder, so the per-address files go
        ' when the folder is deleted.
        zkemkeeper.TerminalFile.Folder = Path.Combine(Db.Folder, "devices")
        Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
        File.WriteAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), {"SerialNumber=SN-Gate", "ProductCode=" & ProductCode, "TFT=1", "~ZKFPVersion=10", "Firmware=Ver 6"})
        Dim Id As Integer
        Manage.DeviceManagement.AddDevice(Id, New Data.Master.Device With {.DeviceFName = "Gate", .DeviceSName = "Gate", .DeviceDirection = "inout", .IpAddress = "127.0.0.1", .ConnectionType = "Tcp/IP", .SerialNumber = "SN-Gate"}, New Data.Common.ErrorObj)
        If Activated Then
            ' An activation for serial SN-Gate with code CODE-1, copied onto the device row, is
            ' what makes the device activated. Without it, the row has no activation code.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceActivations (SerialNumber, ActivationCode) VALUES ('SN-Gate', 'CODE-1')")
            DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET DeviceActivationCode='CODE-1' WHERE DeviceId=@p0", Id)
        End If
        Dim Employee As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode) VALUES ('E1','Asha','101')")
        ' The template's BioVersion '10' matches the terminal's ~ZKFPVersion=10. It is stored
        ' under the device code '101' with finger index 6.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion, FingerIndex) VALUES (@p0,'101','FPDATA','Fingerprint','10',6)", Employee)
        Return Id
    End Function

    Private Shared Function Connected(ByVal Terminal As Axzkemkeeper.AxCZKEM) As Boolean
        ' Reflection reads the private field T. A terminal is taken as connected while T is set.
        Return GetType(Axzkemkeeper.AxCZKEM).GetField("T", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Terminal) IsNot Nothing
    End Function

    <Fact>
    Public Sub UploadToSeveralTerminalsDisconnectsATerminalThatIsNotActivated()
        Using Db As New TestDatabase
            ' A K40 with no activation is set up here.
            Gate(Db, "K40", False)
            Dim Upload As New frmUploadUsersToMultipleDevice, Driver As New FormDriver
            Driver.Run(Upload, Sub() Upload.Show())
            Upload.dgEmployeeBiometricDetails("Check", 0).Value = True
            Upload.Dg_Devices("Check1", 0).Value = True
            Driver.Click(Upload, "btn_Upload_Click")
            ' The first device row is expected to report that the connect failed.
            Assert.Equal("W Device Error , Failed to Connect device.", Upload.Dg_Devices("Status", 0).Value)
            ' The form keeps one terminal object per device in the private array eDataTransfer1.
            ' Index 0 belongs to the only device row.
            Dim Terminals As Axzkemkeeper.AxCZKEM() = CType(GetType(frmUploadUsersToMultipleDevice).GetField("eDataTransfer1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Upload), Axzkemkeeper.AxCZKEM())
            Assert.False(Connected(Terminals(0)))
            Upload.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UploadToOneTerminalThatFailsAfterTheConnectSaysSoAndDisconnects()
        Using Db As New TestDatabase
            Dim Id As Integer = Gate(Db, "x 2008", True)
            ' The form is given the device's connection details and activation code directly, not
            ' by choosing them from a list.
            Dim Upload As New frmUploadUsersToOtherDevice With {.ConnectionType = "Tcp/IP", .IPAddress = "127.0.0.1", .CommKey = "0", .DeviceId = CStr(Id), .DeviceActivationCode = "CODE-1", .FaceDeviceType = ""}
            Dim Driver As New FormDriver
            Driver.Run(Upload, Sub() Upload.Show())
            Upload.dgEmployeeBiometricDetails("Check", 0).Value = True
            Upload.chk_Fingerprints.Checked = True
            Driver.Click(Upload, "btn_Upload_Click")
            ' Single throws unless exactly one message was shown. The text before "|" is the
            ' message kind.
            Assert.Equal("Error", Driver.Shown.Single().Split("|"c)(0))
            ' The single terminal on this form is expected to be disconnected once the failed
            ' upload returns.
            Assert.False(Connected(Upload.eDataTransfer))
            Upload.Close()
        End Using
    End Sub

End Class
