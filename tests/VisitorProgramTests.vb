Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>The visitor program (eVisitorTrack): visitors, visits, vehicles, access cards and the report data.</summary>
<Collection("Database")>
Public Class VisitorProgramTests

    ''' <summary>
    ''' Adds a visitor through the library and fails the calling test at once if AddVisitors reports
    ''' any message, so later steps never run against a missing row. The object passed to
    ''' AddVisitors is the one returned, and callers read its VisitorId from it. Company defaults to
    ''' "Acme", which is where the company checked in the visit test comes from.
    ''' </summary>
    Private Shared Function NewVisitor(ByVal Name As String, Optional ByVal Company As String = "Acme") As Visitors
        Dim Visitor As New Visitors With {.VisitorName = Name, .VisitorCompany = Company, .VisitorType = "Guest"}
        Dim ErrObj As New ErrorObj
        VisitorManagement.AddVisitors(Visitor, ErrObj)
        Assert.Equal("", ErrObj.Message)
        Return Visitor
    End Function

    ''' <summary>
    ''' Joins today's date in yyyy-MM-dd form, a space and the given time, giving text such as
    ''' "yyyy-MM-dd 09:00:00". Callers either pass it to CDate or splice it into filter text between
    ''' # marks. Date.Today is written out in full so that it does not resolve to this function.
    ''' </summary>
    Private Shared Function Today(ByVal Time As String) As String
        Return Date.Today.ToString("yyyy-MM-dd") & " " & Time
    End Function

    ''' <summary>The visitor list's filter of the given day, as frmVisitorLogs builds it.</summary>
    Private Shared Function DayFilter() As String
        ' Spans today from 00:00:00 to 23:59:59 using # date literals. The text, spaces inside the
        ' # marks included, is kept exactly as the visitor list builds it, so these tests exercise
        ' the same filter string the form sends.
        Return " VisitorInTime >= #" & Date.Today.ToString("yyyy-MM-dd") & " 00:00:00 # And  VisitorInTime <= #" & Date.Today.ToString("yyyy-MM-dd") & " 23:59:59 # and   VisitorLogId >0 "
    End Function

    ''' <summary>
    ''' Adds a visitor, changes the company, finds the row again by name, then deletes it.
    ''' </summary>
    <Fact>
    Public Sub VisitorIsAddedEditedAndDeleted()
        Using Db As New TestDatabase
            Dim Visitor As Visitors = NewVisitor("Ann O'Neil")
            Visitor.VisitorCompany = "Globex"
            Dim ErrObj As New ErrorObj
            VisitorManagement.UpdateVisitors(Visitor, ErrObj)
            Dim View As New DataView
            ' The apostrophe in O'Neil is doubled inside the quoted literal so the filter parses.
            ' A count of one together with "Globex" shows that the update changed the existing row
            ' rather than adding a second one.
            VisitorManagement.GetVisitorsDetailWithFilterExperession(View, " VisitorName Like '%O''Neil%' and   VisitorId >0 ", ErrObj)
            Assert.Equal(1, View.Count)
            Assert.Equal("Globex", View(0)("VisitorCompany"))
            VisitorManagement.DeleteVisitors(Visitor.VisitorId, ErrObj)
            ' The same View is filled again. The broad VisitorId >0 filter returning nothing
            ' proves the delete removed the only visitor.
            VisitorManagement.GetVisitorsDetailWithFilterExperession(View, "  VisitorId >0 ", ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(0, View.Count)
        End Using
    End Sub

    <Fact>
    Public Sub VisitorWithoutNameIsRefused()
        Using Db As New TestDatabase
            Dim ErrObj As New ErrorObj
            ' A name made only of spaces must count as missing.
            VisitorManagement.AddVisitors(New Visitors With {.VisitorName = "  "}, ErrObj)
            Assert.NotEqual("", ErrObj.Message)
            ' The expected value is a Long because COUNT(*) comes back as a 64-bit integer, and an
            ' Integer 0 would not compare equal to it.
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Visitors"))
        End Using
    End Sub

    <Fact>
    Public Sub RefusedAddOnTheVisitorFormWritesNoImages()
        Using Db As New TestDatabase
            ' Both image paths point at the test folder, so any photo the form wrote on a refused
            ' save would be found by the *.jpg check below.
            eVisitorTrack.Main.ObjMasterSettings = New Data.Admin.MasterSettings With {.VisitorPhotoPath = Db.Folder, .VisitorFingerPrintPath = Db.Folder}
            Dim Form As New eVisitorTrack.frmVisitorDetails
            Dim Driver As New FormDriver
            ' The Load handler runs before Save so the form is set up the way it would be when
            ' opened. The driver records each message as "Kind|Text" instead of showing a dialog.
            Driver.Click(Form, "frmVisitorDetails_Load")
            Driver.Click(Form, "btn_Save_Click")
            ' The expected value is a one-element array, so the name error must be the only
            ' message shown.
            Assert.Equal({"Error|Please enter the Visitor Name."}, Driver.Shown)
            Assert.Empty(IO.Directory.GetFiles(Db.Folder, "*.jpg"))
        End Using
    End Sub

    <Fact>
    Public Sub FailedFingerprintSaveIsNotShownAsSaved()
        Using Db As New TestDatabase
            Dim Visitor As Visitors = NewVisitor("Hal")
            eVisitorTrack.Main.ObjMasterSettings = New Data.Admin.MasterSettings With {.VisitorFingerPrintPath = Db.Folder}
            ' This trigger aborts every update of FpTemplate1, so saving the first template into
            ' the database fails.
            DatabaseConnection.ExecuteNonQuery("CREATE TRIGGER KeepTemplates BEFORE UPDATE OF FpTemplate1 ON Visitors BEGIN SELECT RAISE(ABORT, 'Visitor is in use.'); END")
            ' The template text and slot number are set directly, so no capture is needed.
            ' FingerPrintNo 1 makes the save touch FpTemplate1, the column the trigger guards.
            Dim Form As New eVisitorTrack.frmCaptureFingerprint With {.VisitorId = Visitor.VisitorId, .FingerPrintNo = 1, .FpTemplate1 = "T1"}
            Dim Driver As New FormDriver
            Driver.Click(Form, "btn_save_Click")
            ' Single() also fails if the form showed more than one message, for example an error
            ' followed by a success.
            Assert.StartsWith("Error|", Driver.Shown.Single())
            Assert.False(Form.IsDirty)
        End Using
    End Sub

    <Fact>
    Public Sub ImportFormAddsGoodRowsAndReportsTheBadOne()
        Using Db As New TestDatabase
            Dim Csv As String = IO.Path.Combine(Db.Folder, "Visitors.csv")
            ' One header and three data rows. The middle row has a name made only of spaces and is
            ' refused, like the blank-name add, while Bob and Cid are imported.
            IO.File.WriteAllLines(Csv, {"VisitorName,VisitorCompany,IsRegularVisitor,IsVIPVisitor,VisitorType,VisitorLocation,VisitorDesignation,VisitorPhoneNo,VisitorMobileNo,VisitorEmail,VisitorAddress,Remarks",
                "Bob,Acme,True,False,Guest,Pune,Manager,1,2,b@x,Street,none", "   ,Acme,True,False,Guest,Pune,,,,,,", "Cid,Initech,False,True,Vendor,Delhi,,,,,,"})
            Dim Form As New eVisitorTrack.frmImportVisitors
            Form.txt_Path.Text = Csv
            Dim Driver As New FormDriver
            Driver.Click(Form, "btn_Import_Click")
            ' A single message carries both the count of 2 and the notice that errors were found,
            ' so the import neither stops at the bad row nor hides it.
            Assert.Equal({"Success|Total 2 Visitor Imported Successfully.Some error occured while importing.You can see the error by clicking Display Error link."}, Driver.Shown)
            Assert.Equal(2L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Visitors"))
            ' GetDistinctVisitorType appends to the list it is given. The seeded "All" therefore
            ' stays first, followed by each imported type once: Guest, then Vendor.
            Dim Types As New ArrayList From {"All"}
            VisitorManagement.GetDistinctVisitorType(Types, New ErrorObj)
            Assert.Equal(New ArrayList From {"All", "Guest", "Vendor"}, Types)
        End Using
    End Sub

    <Fact>
    Public Sub VisitComesInAndLeavesWithItsDuration()
        Using Db As New TestDatabase
            Dim Visitor As Visitors = NewVisitor("Dan")
            ' An out time of 1900-01-01 marks a visit that has not ended yet. The visit starts at
            ' 09:00 today.
            Dim Log As New VisitorLogs With {.VisitorId = Visitor.VisitorId, .VisitorName = "Dan", .EmployeeName = "E1:Eve", .Purpose = "Meeting", .GateNo = "G1",
                .VisitorIntime = CDate(Today("09:00:00")), .VisitorOutTime = CDate("1900-01-01"), .VisitorStatus = "Arrived", .IsAlone = True}
            Dim ErrObj As New ErrorObj
            VisitorManagement.AddVisitorLogs(Log, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Log.VisitorStatus = "Arrived & Left"
            ' Leaving at 10:30 gives the 90 minutes checked below: 10:30 minus 09:00.
            Log.VisitorOutTime = CDate(Today("10:30:00"))
            VisitorManagement.UpdateVisitorLogs(Log, ErrObj)

            ' Only the id is set. GetVistorLogsDetailsById fills in the rest, and the company
            ' "Acme" can only come from the visitor record, because the log never set it.
            Dim Loaded As New VisitorLogs With {.VisitorLogId = Log.VisitorLogId}
            VisitorManagement.GetVistorLogsDetailsById(Loaded, ErrObj)
            Assert.Equal("Acme", Loaded.VisitorCompany)
            Dim View As New DataView
            VisitorManagement.GetVisitorLogsWithFilterExperession(View, DayFilter(), ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal(90L, DateDiff(DateInterval.Minute, CDate(View(0)("VisitorInTime")), CDate(View(0)("VisitorOutTime"))))
            Assert.Equal("Arrived & Left", View(0)("VisitorStatus"))
            ' After deletion the same day filter must return no rows.
            VisitorManagement.DeleteVisitorLogs(Log.VisitorLogId, ErrObj)
            VisitorManagement.GetVisitorLogsWithFilterExperession(View, DayFilter(), ErrObj)
            Assert.Equal(0, View.Count)
        End Using
    End Sub

    <Fact>
    Public Sub VehicleAndItsLogAreListedUntilTheVehicleIsDeleted()
        Using Db As New TestDatabase
            Dim Vehicle As New Vehicle With {.VehicleNumber = "MH12 AB 1", .VehicleType = "4 Wheeler", .VehicleOwnerName = "Fay"}
            Dim ErrObj As New ErrorObj
            VehicleManagement.AddVehicle(Vehicle, ErrObj)
            Dim Log As New VehicleLogs With {.VehicleId = Vehicle.VehicleId, .Purpose = "Delivery", .GateNumber = "G2", .Status = "Arrived",
                .VehicleIntime = CDate(Today("08:00:00")), .VehicleOutTime = CDate("1900-01-01")}
            ' The log points at the vehicle through the VehicleId that AddVehicle left on the
            ' object.
            VehicleLogManagement.AddVehicleLogs(Log, ErrObj)
            Assert.Equal("", ErrObj.Message)

            Dim View As New DataView
            ' The status is qualified with the VehicleLogs table, and the in-time bound is today's
            ' midnight in # literal form.
            VehicleLogManagement.GetVehicleLogDetailsWithFilterExperession(View, " VehicleLogs.Status = 'Arrived' And  VehicleInTime >= #" & Date.Today.ToString("yyyy-MM-dd") & " 00:00:00 # And   VehicleLogId >0  ", ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal("MH12 AB 1", View(0)("VehicleNumber"))
            ' The view exposes the log's Purpose under the column name PurposeOfEntry.
            Assert.Equal("Delivery", View(0)("PurposeOfEntry"))
            Dim Loaded As New VehicleLogs With {.VehicleLogId = Log.VehicleLogId}
            VehicleLogManagement.GetVehicleLogsDetailsById(Loaded, ErrObj)
            ' The owner name is not on the log object, so it must come from the joined vehicle
            ' row.
            Assert.Equal("Fay", Loaded.VehicleOwnerName)

            VehicleManagement.DeleteVehicle(Vehicle.VehicleId, ErrObj)
            ' Only rows with RecordStatus=1 are listed, so an empty result is how this test
            ' observes the delete.
            VehicleManagement.GetVehicleDetailsWithFilterExperession(View, "  VehicleId > 0 and RecordStatus=1", ErrObj)
            Assert.Equal(0, View.Count)
            Dim Types As New ArrayList
            VehicleManagement.GetVehicleTypeList(Types, ErrObj)
            ' "None" must be present in the type list that GetVehicleTypeList fills.
            Assert.True(Types.Contains("None"))
        End Using
    End Sub

    <Fact>
    Public Sub AccessCardIsAssignedToADeviceAndExpires()
        Using Db As New TestDatabase
            ' Device 1 is inserted directly because the assignments below refer to it by id.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceId) VALUES (1)")
            Dim Card As New AccessCard With {.AccessCardNumber = "1001", .AccessCardName = "Guest 1"}
            Dim ErrObj As New ErrorObj
            AccessCardManagement.AddAccessCard(Card, ErrObj)
            ' Valid from three days ago to yesterday, so the card has already expired today. The
            ' last argument, 1, is the time-zone index read back below.
            AccessCardManagement.AssignAccessCardToDevice(Card.AccessCardId, 1, Date.Today.AddDays(-3).ToString("yyyy-MM-dd"), Date.Today.AddDays(-1).ToString("yyyy-MM-dd"), "09:00", "18:00", 1, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Dim Indexes As New ArrayList
            AccessCardManagement.GetTimeZoneIndexesByDeviceId(1, Indexes, ErrObj)
            Assert.Equal(New ArrayList From {1}, Indexes)

            ' The card-validity timer's filter picks the assignments whose dates do not hold today.
            Dim View As New DataView
            ' The timer's filter selects assignments whose date range excludes today. With a range
            ' of today-3 to today-1 it matches the one row.
            AccessCardManagement.GetAccessCardDevicesWithFilterExperession(View, " #" & Now.ToString("yyyy-MM-dd") & "#  not between FromDate and Todate ", ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal("1001", View(0)("AccessCardNumber"))
            ' Reassigns the same card and device for today to tomorrow with index 2. The empty
            ' result that follows shows the expired range no longer exists, so this call took the
            ' place of the first assignment instead of adding a row beside it.
            AccessCardManagement.AssignAccessCardToDevice(Card.AccessCardId, 1, Date.Today.ToString("yyyy-MM-dd"), Date.Today.AddDays(1).ToString("yyyy-MM-dd"), "09:00", "18:00", 2, ErrObj)
            AccessCardManagement.GetAccessCardDevicesWithFilterExperession(View, " #" & Now.ToString("yyyy-MM-dd") & "#  not between FromDate and Todate ", ErrObj)
            Assert.Equal(0, View.Count)

            ' Deleting the card must also remove its device assignments, which the broad
            ' AccessCardDeviceId >0 filter confirms.
            AccessCardManagement.DeleteAccessCard(Card.AccessCardId, ErrObj)
            AccessCardManagement.GetAccessCardDevicesWithFilterExperession(View, "  AccessCardDeviceId >0 ", ErrObj)
            Assert.Equal(0, View.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ReportsGetTheirRows()
        Using Db As New TestDatabase
            Dim Visitor As Visitors = NewVisitor("Gus")
            Dim ErrObj As New ErrorObj
            ' Gus arrives at 11:00 today and has not left, so the day filter below finds this
            ' visit.
            VisitorManagement.AddVisitorLogs(New VisitorLogs With {.VisitorId = Visitor.VisitorId, .VisitorName = "Gus", .VisitorIntime = CDate(Today("11:00:00")), .VisitorOutTime = CDate("1900-01-01"), .VisitorStatus = "Arrived"}, ErrObj)
            Dim Vehicle As New Vehicle With {.VehicleNumber = "KA01", .VehicleType = "2 Wheeler"}
            VehicleManagement.AddVehicle(Vehicle, ErrObj)
            VehicleLogManagement.AddVehicleLogs(New VehicleLogs With {.VehicleId = Vehicle.VehicleId, .Status = "Arrived", .VehicleIntime = CDate(Today("12:00:00")), .VehicleOutTime = CDate("1900-01-01")}, ErrObj)

            ' Daily visitor logs and frequency of visit (visitor list and its visits).
            Dim Visits As New DataSet
            ' The DataSet is filled with the day's visits, and its first table must hold this
            ' single visit.
            VisitorManagement.GetVisitorDetailsInDataSetWithFilterExperession(Visits, "1", DayFilter(), ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, Visits.Tables(0).Rows.Count)
            Dim VisitorList As New ArrayList
            ' The list is filled with Visitors objects, hence the cast.
            VisitorManagement.GetarrVisitorIdWithFilterExperession(VisitorList, " VisitorType = 'Guest' and  VisitorId>0 ", ErrObj)
            Assert.Equal("Gus", CType(VisitorList(0), Visitors).VisitorName)

            ' Vehicle logs, vehiclewise frequency and the number of entries.
            Dim Vehicles As New ArrayList
            ' The id is qualified with Vehicles because the filter runs on a query where the name
            ' would otherwise be ambiguous.
            VehicleManagement.GetVehicleDetailsInArraylist(" VehicleType='2 Wheeler' and  Vehicles.VehicleId>0", Vehicles, ErrObj)
            Assert.Single(Vehicles)
            Dim VehicleLogs As New DataSet
            ' This method takes the filter first, then the error object, then the DataSet it
            ' fills. The time bounds come from Today inside # marks.
            ReportManagement.LoadReportDataForVehicleLogs(" Vehicles.VehicleId>0 and VehicleIntime >= #" & Today("00:00:00") & "# and VehicleIntime <= #" & Today("23:59:59") & "#", ErrObj, VehicleLogs)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal("KA01", VehicleLogs.Tables(0).Rows(0)("VehicleNumber"))
        End Using
    End Sub
    <Fact>
    Public Sub CardValidityCheckTakesAnExpiredCardOffTheTerminal()
        Using Db As New TestDatabase
            ' Terminals are simulated as text files in this folder, each named after the device's
            ' IP address, so the folder must exist before the file is written.
            zkemkeeper.TerminalFile.Folder = IO.Path.Combine(Db.Folder, "devices")
            IO.Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
            Dim Terminal As String = IO.Path.Combine(zkemkeeper.TerminalFile.Folder, "127.0.0.1.txt")
            ' The terminal starts with user 1 enrolled, holding card 1001.
            IO.File.WriteAllLines(Terminal, {"SerialNumber=GATE1", "user|1|Gus||1001|0|1"})
            ' The IP address matches the file name above, which is how the check reaches this
            ' terminal.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceId, IpAddress, ConnectionType) VALUES (1, '127.0.0.1', 'Tcp/IP')")
            Dim Visitor As Visitors = NewVisitor("Gus")
            Dim Card As New AccessCard With {.AccessCardNumber = "1001", .AccessCardName = "Guest 1"}
            Dim ErrObj As New ErrorObj
            AccessCardManagement.AddAccessCard(Card, ErrObj)
            VisitorManagement.AddVisitorLogs(New VisitorLogs With {.VisitorId = Visitor.VisitorId, .VisitorName = "Gus", .AccessCardId = Card.AccessCardId,
                .VisitorIntime = CDate(Today("09:00:00")), .VisitorOutTime = CDate("1900-01-01"), .VisitorStatus = "Arrived"}, ErrObj)
            ' Assigned from three days ago to yesterday, so the card is already expired when the
            ' check runs.
            AccessCardManagement.AssignAccessCardToDevice(Card.AccessCardId, 1, Date.Today.AddDays(-3).ToString("yyyy-MM-dd"), Date.Today.AddDays(-1).ToString("yyyy-MM-dd"), "09:00", "18:00", 1, ErrObj)

            Dim Form As New eVisitorTrack.frmVisitorLogs
            ' After the check, the expired assignment must be gone from the database and user 1
            ' gone from the terminal file.
            Form.CheckCardValidity()
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM AccessCardDevices"))
            Assert.DoesNotContain(IO.File.ReadAllLines(Terminal), Function(Line) Line.StartsWith("user|1|"))
        End Using
    End Sub

    ''' <summary>Runs the report window's own Shown step and returns the rows of its first data source.</summary>
    Private Shared Function ReportRows(ByVal Viewer As eVisitorTrack.frmrptViewer) As DataTable
        ' The viewer's Shown step reads the login user and master settings, so both are set before
        ' it runs.
        eVisitorTrack.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1"}
        eVisitorTrack.Main.ObjMasterSettings = New Data.Admin.MasterSettings
        ' Dates are filled in only when empty, so callers that pass their own range keep it.
        If Viewer.FromDate = "" Then Viewer.FromDate = Date.Today.ToString("yyyy-MM-dd")
        If Viewer.ToDate = "" Then Viewer.ToDate = Date.Today.ToString("yyyy-MM-dd")
        Dim Driver As New FormDriver
        Driver.Click(Viewer, "frmrptViewer_Shown")
        ' rptViewer is a private field, read through reflection. The first local data source holds
        ' the DataTable behind the report.
        Dim Report = CType(GetType(eVisitorTrack.frmrptViewer).GetField("rptViewer", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Viewer), Microsoft.Reporting.WinForms.ReportViewer)
        Return CType(Report.LocalReport.DataSources(0).Value, DataTable)
    End Function

    <Fact>
    Public Sub ReportViewerBuildsTheVisitorReportAndTheBadge()
        Using Db As New TestDatabase
            Dim Visitor As Visitors = NewVisitor("Gus")
            Dim Log As New VisitorLogs With {.VisitorId = Visitor.VisitorId, .VisitorName = "Gus", .Purpose = "Meeting", .IsAlone = True, .VisitorStatus = "Arrived & Left",
                .VisitorIntime = CDate(Today("09:15:00")), .VisitorOutTime = CDate(Today("11:45:00"))}
            VisitorManagement.AddVisitorLogs(Log, New ErrorObj)

            ' A date-wise visitor report limited to today by the same day filter.
            Dim Visits As DataTable = ReportRows(New eVisitorTrack.frmrptViewer With {.ReportName = "Visitor Logs Report", .ReportType = "Date Wise", .FilterExpression = DayFilter()})
            Assert.Equal("Gus", Visits.Rows(0)("VisitorName"))
            ' Duration1 is the visit length in minutes: 09:15 to 11:45 gives 150.
            Assert.Equal("150", CStr(Visits.Rows(0)("Duration1")))
            ' The badge is built from the log object passed in, not from a filter.
            Dim Badge As DataTable = ReportRows(New eVisitorTrack.frmrptViewer With {.ReportName = "Generate Badge", .objVisitorLogs = Log})
            Assert.Equal({"Gus", "Meeting"}, {CStr(Badge.Rows(0)("VisitorName")), CStr(Badge.Rows(0)("Purpose"))})
        End Using
    End Sub

    ''' <summary>A vehicle comes in and leaves through frmVehicleLogDetails (add, then edit to "Arrived &amp; Left").</summary>
    Private Shared Function VehicleInAndOut(ByVal Driver As FormDriver) As eVisitorTrack.frmVehicleLogDetails
        eVisitorTrack.Main.ObjMasterSettings = New Data.Admin.MasterSettings
        Dim Vehicle As New Vehicle With {.VehicleNumber = "KA05 MN 7", .VehicleType = "4 Wheeler", .VehicleOwnerName = "Hal"}
        VehicleManagement.AddVehicle(Vehicle, New ErrorObj)
        ' The new log takes its vehicle from VehicleId. Load runs before the purpose and in time
        ' are set, so the handler does not overwrite them.
        Dim Entry As New eVisitorTrack.frmVehicleLogDetails With {.VehicleId = Vehicle.VehicleId}
        Driver.Click(Entry, "frmVehicleLogDetails_Load")
        Entry.drp_PurposeOfEntry.Text = "Delivery"
        Entry.dtp_Intime.Value = CDate(Today("08:00:00"))
        Driver.Click(Entry, "btn_Save_Click")
        Dim Leave As New eVisitorTrack.frmVehicleLogDetails
        ' The id is read from the saved entry form, so Save must have stored the new log's id on
        ' its object. The leaving form receives only this id, and its Load fetches the rest.
        Leave.objVehicleLogs.VehicleLogId = Entry.objVehicleLogs.VehicleLogId
        Driver.Click(Leave, "frmVehicleLogDetails_Load")
        Leave.drp_Status.Text = "Arrived & Left"
        ' Leaving at 09:30 after arriving at 08:00 gives 90 minutes.
        Leave.dtp_OutTime.Value = CDate(Today("09:30:00"))
        Driver.Click(Leave, "btn_Save_Click")
        Return Leave
    End Function

    <Fact>
    Public Sub VehicleLogsInAndOutThroughItsFormAndGetsItsBadge()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            Dim Leave As eVisitorTrack.frmVehicleLogDetails = VehicleInAndOut(Driver)
            ' The add message must come first, then the update message, with nothing else shown.
            Assert.Equal({"Success|Vehicle Log Added Successfully", "Success|Vehicle Log Updated Successfully"}, Driver.Shown)
            ' The vehicle number was never typed into the leaving form, so Load must have found
            ' the log and its vehicle from the id alone.
            Assert.Equal("KA05 MN 7", Leave.txt_VehicleNumber.Text)
            Dim Row As DataRow = DatabaseConnection.GetDataTable("SELECT * FROM VehicleLogs").Rows(0)
            Assert.Equal({"Arrived & Left", "Delivery"}, {CStr(Row("Status")), CStr(Row("Purpose"))})
            Assert.Equal(90L, DateDiff(DateInterval.Minute, CDate(Row("VehicleInTime")), CDate(Row("VehicleOutTime"))))
            ' The badge comes from the leaving form's log object as updated by its save.
            Dim Badge As DataTable = ReportRows(New eVisitorTrack.frmrptViewer With {.ReportName = "Generate Vehicle Badge", .objVehicleLogs = Leave.objVehicleLogs})
            Assert.Equal("KA05 MN 7", Badge.Rows(0)("VehicleNumber"))
        End Using
    End Sub

    <Fact>
    Public Sub VehicleReportFamiliesShowTheirRowsInTheViewer()
        Using Db As New TestDatabase
            VehicleInAndOut(New FormDriver)
            Dim Vehicles As New ArrayList
            VehicleManagement.GetVehicleDetailsInArraylist(" Vehicles.VehicleId>0", Vehicles, New ErrorObj)
            ' Dates are written as #yyyy-MM-ddTHH:mm:ss.000#: the space from Today becomes T and
            ' milliseconds are added. Each report name gets the same vehicle list, filters and
            ' today's range.
            Dim Range = Function(Name As String) New eVisitorTrack.frmrptViewer With {.ReportName = Name, .ReportType = "Datewise", .objVehiclelist = Vehicles,
                .FilterExpression = " Vehicles.VehicleId>0", .VehicleFilterExpression = " Vehicles.VehicleId>0", .VisitorFilterExpression = DayFilter(),
                .FromDate = "#" & Today("00:00:00").Replace(" ", "T") & ".000#", .ToDate = "#" & Today("23:59:59").Replace(" ", "T") & ".000#"}
            For Each Name As String In {"Vehicle Logs Report Without Photo", "Vehicle Logs Report With Photo"}
                Dim Logs As DataTable = ReportRows(Range(Name))
                ' The reports with and without photo must both give the same row, 90 minutes long.
                Assert.Equal({"KA05 MN 7", "90"}, {CStr(Logs.Rows(0)("VehicleNumber")), CStr(Logs.Rows(0)("Duration1"))})
            Next
            Dim Frequency As DataTable = ReportRows(Range("Frequency of Visit Report Vehiclewise"))
            Assert.Equal({"KA05 MN 7", "1"}, {CStr(Frequency.Rows(0)("VehicleNumber")), CStr(Frequency.Rows(0)("VehicleLogCount"))})
            Dim Entries As DataTable = ReportRows(Range("No Of Log Entries"))
            ' One vehicle log and no visitor logs, because this test adds no visit.
            Assert.Equal({"1", "0"}, {CStr(Entries.Rows(0)("VehicleLogCount")), CStr(Entries.Rows(0)("VisitorLogCount"))})
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeExtensionIsUpdatedFromTheEmployeeList()
        Using Db As New TestDatabase
            ' Only the login name is set on the user, and only that is supplied before the update
            ' handler runs.
            eVisitorTrack.Main.objLoginUser = New Data.Admin.User With {.Login = "admin"}
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName) VALUES ('E7', 'Ivy')")
            ' UpdateName selects the extension number as the field to change. The list holds the
            ' id of the employee looked up by code E7.
            Dim Form As New eVisitorTrack.FrmUpdateEmployeeDetails With {.UpdateName = "ExtensionNo", .EmployeeList = New ArrayList From {DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE EmployeeCode='E7'")}}
            Form.TextBox1.Text = "4455"
            Dim Driver As New FormDriver
            Driver.Click(Form, "btn_update_Click")
            ' Exactly one message must be shown, whatever its kind.
            Assert.Single(Driver.Shown)
            Dim View As New DataView
            EmployeeManagement.GetEmployeeDetailsWithFilterExperession(View, "", True, "EmployeeCode = 'E7'", New ErrorObj)
            ' The value typed into TextBox1 must now be stored as E7's extension.
            Assert.Equal("4455", View(0)("ExtensionNo"))
        End Using
    End Sub
End Class
