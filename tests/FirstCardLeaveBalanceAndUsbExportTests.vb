Imports System.IO
Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Master
Imports Xunit

''' <summary>eTimeTrackLite's first-card members, leave balance import and summary, USB export,
''' group time zones and built-in leave types.</summary>
<Collection("Database")>
Public Class FirstCardLeaveBalanceAndUsbExportTests

    ''' <summary>
    ''' Makes an administrator of company 1 the logged-in user, holding only the given permission
    ''' names, because the forms read Main.objLoginUser.
    ''' </summary>
    Private Shared Sub LogIn(ParamArray Permissions() As String)
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True, .PermissionNameList = New List(Of String)(Permissions)}
    End Sub

    ''' <summary>Asha (E1, "Asha, K", code in devices 101) and Bob (E2, 102) of company 1.</summary>
    Private Shared Sub TwoEmployees()
        ' The asserts and later inserts rely on these two rows getting EmployeeId 1 and 2.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DepartmentId, CategoryId, Status, DOJ) VALUES " &
                                           "('E1','Asha, K','101',1,1,1,'Working','2024-01-01'), ('E2','Bob','102',1,1,1,'Working','2024-01-01')")
    End Sub

    <Fact>
    Public Sub DeletingOneFirstCardMemberSendsTheOthersBackToTheController()
        Using Db As New TestDatabase
            LogIn()
            TwoEmployees()
            Dim Panel As Integer = AccessControlScreensTests.AddPanel("Panel 1")
            ' The first card is tied to the new panel and the lowest door id, and Insert hands
            ' back its id for the members and the form.
            Dim Id As Integer = DatabaseConnection.Insert("INSERT INTO FirstCards (FirstCardName, ControllerId, DoorId, TimeZoneId) VALUES ('Morning', @p0, (SELECT MIN(ControllerDoorId) FROM Doors), 1)", Panel)
            DatabaseConnection.ExecuteNonQuery("INSERT INTO FirstCardMembers (FirstCardId, EmployeeId) VALUES (@p0, 1), (@p0, 2)", Id)
            Dim Form As New frmFirstCardNormalOpenDetails With {.objFirstCard = New FirstCard With {.FirstCardId = Id}}
            ' Answering Yes confirms the delete question the form asks.
            Dim Driver As New FormDriver With {.Answer = DialogResult.Yes}
            Driver.Run(Form, Sub() Form.Show())
            ' The selection is cleared first, so only the first member row (Asha, code 101) is
            ' deleted.
            Form.Dg_FirstCardMembers.ClearSelection()
            Form.Dg_FirstCardMembers.Rows(0).Selected = True
            Driver.Click(Form, "DeleteToolStripMenuItem_Click")
            Form.Close()
            ' The expected command deletes the door's first cards, uploads the remaining member
            ' again (Pin 102, time zone 1), then sets the door's first-card option; semicolons
            ' separate the steps and tabs separate the fields.
            Assert.Equal("data delete firstcard DoorID=1;data update firstcard DoorID=1" & vbTab & "TimezoneID=1" & vbTab & "Pin=102" & vbNewLine & ";option set Door1FirstCardOpenDoor=1;",
                         DatabaseConnection.ExecuteScalar("SELECT ControllerCommandContent FROM ControllerCommands"))
        End Using
    End Sub

    <Fact>
    Public Sub LeaveBalanceImportTakesQuotedCommasAndEmptyCells()
        Using Db As New TestDatabase
            LogIn()
            TwoEmployees()
            Dim Csv As String = Path.Combine(Db.Folder, "balance.csv")
            ' Column headers PL and CL name leave types. E1's quoted name holds a comma and its CL
            ' cell is empty, and E2's PL cell is empty.
            File.WriteAllLines(Csv, {"EmployeeCode,EmployeeName,PL,CL", "E1,""Asha, K"",2,", "E2,Bob,,1.5"})
            Dim Form As New frmImportLeaveBalance With {.ImportLeaveYear = 2026}, Driver As New FormDriver
            Form.txt_Path.Text = Csv
            Driver.Click(Form, "btn_Import_Click")
            Assert.Equal("Success|Leave balance Imported Successfully", Driver.Shown.Single())
            ' Only filled cells become rows: employee 1 gets 2.0 of type 1 (PL) and employee 2
            ' gets 1.5 of type 2 (CL); a split quoted comma would shift these columns.
            Assert.Equal("1:1:2.0|2:2:1.5", DatabaseConnection.ExecuteScalar("SELECT GROUP_CONCAT(EmployeeId || ':' || LeaveTypeId || ':' || AllowedLeaves, '|') FROM (SELECT * FROM EmployeeLeaves WHERE LeaveYear='2026' ORDER BY EmployeeId)"))
        End Using
    End Sub

    <Fact>
    Public Sub LeaveImportOfAWorkbookMovedAwayAfterBrowsingShowsTheFormatMessage()
        Using Db As New TestDatabase
            LogIn()
            Dim Form As New frmImportEmployeeLeaves, Driver As New FormDriver
            ' No workbook is written at this path, so the import must fail with the format message
            ' and nothing else.
            Form.txt_Path.Text = Path.Combine(Db.Folder, "leaves.xls")
            Driver.Click(Form, "btn_Import_Click")
            Assert.Equal("Error|Please check file format.", Driver.Shown.Single())
        End Using
    End Sub

    <Fact>
    Public Sub LeaveSummaryCountsHalfDaysAndKeepsANameWithACommaInOneColumn()
        Using Db As New TestDatabase
            LogIn()
            TwoEmployees()
            ' A half day of leave type 2 in the current year; E1 has no allotted balance, so 0
            ' minus 0.5 gives the -0.5 expected below.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO LeaveEntries (EmployeeId, LeaveTypeId, FromDate, ToDate, LeaveStatus) VALUES (1, 2, @p0, @p0, 'HalfDay')", New Date(Now.Year, 3, 2))
            Dim Form As New frmExportEmployeeLeaveSummary, Driver As New FormDriver
            Form.FBD.SelectedPath = Db.Folder
            Form.txt_Path.Text = Db.Folder
            Driver.Click(Form, "btn_Export_Click")
            Dim Lines As String() = File.ReadAllLines(Path.Combine(Db.Folder, "LeaveSummary.csv"))
            ' The quoted name stays one field, so the counts still line up with their columns.
            Assert.Equal("E1,""Asha, K"",0,0,0,0,0.5,-0.5,0,0,0,", Lines(1))
            Assert.Equal("E2,Bob,0,0,0,0,0,0,0,0,0,", Lines(2))
        End Using
    End Sub

    <Fact>
    Public Sub LeaveSummaryWhoseLeavesCannotBeReadShowsTheErrorAndWritesNoFile()
        Using Db As New TestDatabase
            LogIn()
            TwoEmployees()
            ' Without LeaveEntries the leave query fails inside the export.
            DatabaseConnection.ExecuteNonQuery("DROP TABLE LeaveEntries")
            Dim Form As New frmExportEmployeeLeaveSummary, Driver As New FormDriver
            Form.FBD.SelectedPath = Db.Folder
            Form.txt_Path.Text = Db.Folder
            Driver.Click(Form, "btn_Export_Click")
            Assert.StartsWith("Error|", Driver.Shown.Single())
            ' A failed export must not leave a partial CSV behind.
            Assert.False(File.Exists(Path.Combine(Db.Folder, "LeaveSummary.csv")))
        End Using
    End Sub

    <Fact>
    Public Sub UsbExportWithTwoBiometricTypesTicked()
        Using Db As New TestDatabase
            LogIn()
            TwoEmployees()
            ' One fingerprint template for E1 only; no face data exists for anyone.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion, FingerIndex) VALUES (1,'101','FPDATA','Fingerprint','9',6)")
            ' FormDriver answers any folder browser the upload opens with the test folder, so
            ' template.dat is written there.
            Dim Driver As New FormDriver With {.Folder = Db.Folder}
            Dim Export As New frmExportUsersToUSB
            Driver.Run(Export, Sub() Export.Show())
            Export.dgEmployeeBiometricDetails("Check", 0).Value = True
            Export.chk_Fingerprints.Checked = True
            Export.chk_Faces.Checked = True
            Driver.Click(Export, "btn_Upload_Click")
            Export.Close()
            ' Ticking faces as well as fingerprints must still give a template file of exactly
            ' this size.
            Assert.Equal(608L, New FileInfo(Path.Combine(Db.Folder, "template.dat")).Length)
        End Using
    End Sub

    <Fact>
    Public Sub GroupTimeZonesAreReadBackIntoTheirOwnBoxes()
        Using Db As New TestDatabase
            zkemkeeper.TerminalFile.Folder = Path.Combine(Db.Folder, "devices")
            Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
            ' The grouptz line gives group 1 the time zones 3, 7 and 9, separated by "::".
            File.WriteAllLines(Path.Combine(zkemkeeper.TerminalFile.Folder, "127.0.0.1.txt"), {"SerialNumber=SN-Gate", "ProductCode=x 2008", "grouptz|1|3::7::9::"})
            Dim Form As New frmGrpTimeZone With {.IpAddress = "127.0.0.1", .ConnectionType = "Tcp/IP"}, Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            Form.mstxt_GrpId.Text = "1"
            Driver.Click(Form, "btn_GetTZ_Click")
            Assert.Equal({3, 7, 9}, {Form.drp_Tp1.SelectedValue, Form.drp_Tp2.SelectedValue, Form.drp_Tp3.SelectedValue})
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MovingOntoABuiltInLeaveTypeDisablesDelete()
        Using Db As New TestDatabase
            LogIn("EditLeaveTypes", "DeleteLeaveTypes")
            DatabaseConnection.ExecuteNonQuery("INSERT INTO LeaveTypes (LeaveTypeFName, LeaveTypeSName) VALUES ('Study Leave', 'STL')")
            Dim Form As New frmLeavesType, Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            Form.Dg_LeaveType.ClearSelection()
            ' The fourth row is the added Study Leave, after the three built-in types. The event
            ' below names row 0, a built-in type, so Delete must follow the row being entered
            ' rather than the selection.
            Form.Dg_LeaveType.Rows(3).Selected = True
            Driver.Click(Form, "Dg_LeaveType_RowEnter", New DataGridViewCellEventArgs(0, 0))
            Assert.False(Form.btn_Delete.Enabled)
            Form.Close()
        End Using
    End Sub

End Class
