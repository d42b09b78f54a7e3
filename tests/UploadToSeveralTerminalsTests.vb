Imports System.IO
Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>eTimeTrackLite's upload of users to several terminals.</summary>
<Collection("Database")>
Public Class UploadToSeveralTerminalsTests

    Private Shared Function AddDevice(ByVal Name As String) As Integer
        Dim Id As Integer, ErrObj As New ErrorObj
        ' Each device gets the serial "SN-" plus its name. Gate therefore becomes SN-Gate, which
        ' matches the terminal file and its activation.
        DeviceManagement.AddDevice(Id, New Device With {.DeviceFName = Name, .DeviceSName = Name, .DeviceDirection = "inout", .IpAddress = "127.0.0.1", .ConnectionType = "Tcp/IP", .SerialNumber = "SN-" & Name}, ErrObj)
        Return Id
    End Function

    ''' <summary>The terminal "Gate" at 127.0.0.1 (activated, model K40, TFT, fingerprint
    ''' version 10, firmware given) and Asha (code in devices 101) with one version 10 template.</summary>
    Private Shared Function Gate(ByVal Db As TestDatabase, ByVal Firmware As String) As Integer
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .IsAdmin = True}
        zkemkeeper.TerminalFile.Folder = Path.Combine(Db.Folder, "devices")
        Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
        File.WriteAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), {"SerialNumber=SN-Gate", "ProductCode=K40", "TFT=1", "~ZKFPVersion=10", "Firmware=" & Firmware})
        ' This creates the activated Gate device in the same way as the test above.
        Dim Id As Integer = AddDevice("Gate")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceActivations (SerialNumber, ActivationCode) VALUES ('SN-Gate', 'CODE-1')")
        DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET DeviceActivationCode='CODE-1' WHERE DeviceId=@p0", Id)
        Dim Employee As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode) VALUES ('E1','Asha','101')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion, FingerIndex) VALUES (@p0,'101','FPDATA','Fingerprint','10',6)", Employee)
        Return Id
    End Function

    <Fact>
    Public Sub TheMobilePseudoDeviceIsLeftOutOfTheListWhenItComesFirst()
        Using Db As New TestDatabase
            ' The Mobile device is added before Gate, so it comes first in the device list.
            AddDevice("Mobile")
            Gate(Db, "Ver 6.60 Apr 28 2010")
            Dim Upload As New frmUploadUsersToMultipleDevice, Driver As New FormDriver
            Driver.Run(Upload, Sub() Upload.Show())
            ' Only Gate is expected in the grid, even though Mobile is the first device.
            Assert.Equal({"Gate"}, Upload.Dg_Devices.Rows.Cast(Of DataGridViewRow).Select(Function(Row) CStr(Row.Cells("DeviceSName").Value)))
            Upload.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AnUploadThatFailsAfterTheConnectDoesNotMarkTheTerminalOffline()
        Using Db As New TestDatabase
            ' Firmware "Ver 6" is what this test passes. It is expected to connect and then fail
            ' the upload.
            Dim Id As Integer = Gate(Db, "Ver 6")
            Dim Upload As New frmUploadUsersToMultipleDevice, Driver As New FormDriver
            Driver.Run(Upload, Sub() Upload.Show())
            Upload.dgEmployeeBiometricDetails("Check", 0).Value = True
            Upload.Dg_Devices("Check1", 0).Value = True
            Upload.chk_Fingerprints.Checked = True
            Driver.Click(Upload, "btn_Upload_Click")
            ' Once the terminal has connected, the row reports the upload failure instead of a
            ' connect error.
            Assert.Equal("Upload failed", Upload.Dg_Devices("Status", 0).Value)
            ' GROUP_CONCAT joins every status log for the device. A result of just "online" means
            ' exactly one row, and no row marks the device offline.
            Assert.Equal("online", DatabaseConnection.ExecuteScalar("SELECT GROUP_CONCAT(DeviceStatus) FROM DeviceStatusLogs WHERE DeviceId=@p0", Id))
            Upload.Close()
        End Using
    End Sub

End Class
