Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>The visitor program (003): visitors, visits, vehicles, access cards and the report data.</summary>
<Collection("Database")>
Public Class Issue11Tests

    Private Shared Function NewVisitor(ByVal Name As String, Optional ByVal Company As String = "Acme") As Visitors
        Dim Visitor As New Visitors With {.VisitorName = Name, .VisitorCompany = Company, .VisitorType = "Guest"}
        Dim ErrObj As New ErrorObj
        VisitorManagement.AddVisitors(Visitor, ErrObj)
        Assert.Equal("", ErrObj.Message)
        Return Visitor
    End Function

    Private Shared Function Today(ByVal Time As String) As String
        Return Date.Today.ToString("yyyy-MM-dd") & " " & Time
    End Function

    ''' <summary>The visitor list's filter of the given day, as frmVisitorLogs builds it.</summary>
    Private Shared Function DayFilter() As String
        Return " VisitorInTime >= #" & Date.Today.ToString("yyyy-MM-dd") & " 00:00:00 # And  VisitorInTime <= #" & Date.Today.ToString("yyyy-MM-dd") & " 23:59:59 # and   VisitorLogId >0 "
    End Function

    <Fact>
    Public Sub VisitorIsAddedEditedAndDeleted()
        Using Db As New TestDatabase
            Dim Visitor As Visitors = NewVisitor("Ann O'Neil")
            Visitor.VisitorCompany = "Globex"
            Dim ErrObj As New ErrorObj
            VisitorManagement.UpdateVisitors(Visitor, ErrObj)
            Dim View As New DataView
            VisitorManagement.GetVisitorsDetailWithFilterExperession(View, " VisitorName Like '%O''Neil%' and   VisitorId >0 ", ErrObj)
            Assert.Equal(1, View.Count)
            Assert.Equal("Globex", View(0)("VisitorCompany"))
            VisitorManagement.DeleteVisitors(Visitor.VisitorId, ErrObj)
            VisitorManagement.GetVisitorsDetailWithFilterExperession(View, "  VisitorId >0 ", ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(0, View.Count)
        End Using
    End Sub

    <Fact>
    Public Sub VisitorWithoutNameIsRefused()
        Using Db As New TestDatabase
            Dim ErrObj As New ErrorObj
            VisitorManagement.AddVisitors(New Visitors With {.VisitorName = "  "}, ErrObj)
            Assert.NotEqual("", ErrObj.Message)
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Visitors"))
        End Using
    End Sub

    <Fact>
    Public Sub ImportAddsGoodRowsAndReportsTheBadOne()
        Using Db As New TestDatabase
            ' The rows after the 12-column header, split and added as frmImportVisitors does.
            Dim Rows() As String = {"Bob,Acme,True,False,Guest,Pune,Manager,1,2,b@x,Street,none", "   ,Acme,True,False,Guest,Pune,,,,,,", "Cid,Initech,False,True,Vendor,Delhi,,,,,,"}
            Dim Errors As New List(Of String)
            For Each Line As String In Rows
                Dim Cols() As String = Line.Split(","c)
                Dim Visitor As New Visitors With {.VisitorName = Cols(0), .VisitorCompany = Cols(1), .IsRegularVisitor = CBool(Cols(2)), .IsVIPVisitor = CBool(Cols(3)), .VisitorType = Cols(4)}
                Dim ErrObj As New ErrorObj
                VisitorManagement.AddVisitors(Visitor, ErrObj)
                If ErrObj.Message <> "" Then Errors.Add(ErrObj.Message)
            Next
            Assert.Single(Errors)
            Dim Types As New ArrayList From {"All"}
            VisitorManagement.GetDistinctVisitorType(Types, New ErrorObj)
            Assert.Equal(New ArrayList From {"All", "Guest", "Vendor"}, Types)
        End Using
    End Sub

    <Fact>
    Public Sub VisitComesInAndLeavesWithItsDuration()
        Using Db As New TestDatabase
            Dim Visitor As Visitors = NewVisitor("Dan")
            Dim Log As New VisitorLogs With {.VisitorId = Visitor.VisitorId, .VisitorName = "Dan", .EmployeeName = "E1:Eve", .Purpose = "Meeting", .GateNo = "G1",
                .VisitorIntime = CDate(Today("09:00:00")), .VisitorOutTime = CDate("1900-01-01"), .VisitorStatus = "Arrived", .IsAlone = True}
            Dim ErrObj As New ErrorObj
            VisitorManagement.AddVisitorLogs(Log, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Log.VisitorStatus = "Arrived & Left"
            Log.VisitorOutTime = CDate(Today("10:30:00"))
            VisitorManagement.UpdateVisitorLogs(Log, ErrObj)

            Dim Loaded As New VisitorLogs With {.VisitorLogId = Log.VisitorLogId}
            VisitorManagement.GetVistorLogsDetailsById(Loaded, ErrObj)
            Assert.Equal("Acme", Loaded.VisitorCompany)
            Dim View As New DataView
            VisitorManagement.GetVisitorLogsWithFilterExperession(View, DayFilter(), ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal(90L, DateDiff(DateInterval.Minute, CDate(View(0)("VisitorInTime")), CDate(View(0)("VisitorOutTime"))))
            Assert.Equal("Arrived & Left", View(0)("VisitorStatus"))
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
            VehicleLogManagement.AddVehicleLogs(Log, ErrObj)
            Assert.Equal("", ErrObj.Message)

            Dim View As New DataView
            VehicleLogManagement.GetVehicleLogDetailsWithFilterExperession(View, " VehicleLogs.Status = 'Arrived' And  VehicleInTime >= #" & Date.Today.ToString("yyyy-MM-dd") & " 00:00:00 # And   VehicleLogId >0  ", ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal("MH12 AB 1", View(0)("VehicleNumber"))
            Assert.Equal("Delivery", View(0)("PurposeOfEntry"))
            Dim Loaded As New VehicleLogs With {.VehicleLogId = Log.VehicleLogId}
            VehicleLogManagement.GetVehicleLogsDetailsById(Loaded, ErrObj)
            Assert.Equal("Fay", Loaded.VehicleOwnerName)

            VehicleManagement.DeleteVehicle(Vehicle.VehicleId, ErrObj)
            VehicleManagement.GetVehicleDetailsWithFilterExperession(View, "  VehicleId > 0 and RecordStatus=1", ErrObj)
            Assert.Equal(0, View.Count)
            Dim Types As New ArrayList
            VehicleManagement.GetVehicleTypeList(Types, ErrObj)
            Assert.True(Types.Contains("None"))
        End Using
    End Sub

    <Fact>
    Public Sub AccessCardIsAssignedToADeviceAndExpires()
        Using Db As New TestDatabase
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceId) VALUES (1)")
            Dim Card As New AccessCard With {.AccessCardNumber = "1001", .AccessCardName = "Guest 1"}
            Dim ErrObj As New ErrorObj
            AccessCardManagement.AddAccessCard(Card, ErrObj)
            AccessCardManagement.AssignAccessCardToDevice(Card.AccessCardId, 1, Date.Today.AddDays(-3).ToString("yyyy-MM-dd"), Date.Today.AddDays(-1).ToString("yyyy-MM-dd"), "09:00", "18:00", 1, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Dim Indexes As New ArrayList
            AccessCardManagement.GetTimeZoneIndexesByDeviceId(1, Indexes, ErrObj)
            Assert.Equal(New ArrayList From {1}, Indexes)

            ' The card-validity timer's filter picks the assignments whose dates do not hold today.
            Dim View As New DataView
            AccessCardManagement.GetAccessCardDevicesWithFilterExperession(View, " #" & Now.ToString("yyyy-MM-dd") & "#  not between FromDate and Todate ", ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal("1001", View(0)("AccessCardNumber"))
            AccessCardManagement.AssignAccessCardToDevice(Card.AccessCardId, 1, Date.Today.ToString("yyyy-MM-dd"), Date.Today.AddDays(1).ToString("yyyy-MM-dd"), "09:00", "18:00", 2, ErrObj)
            AccessCardManagement.GetAccessCardDevicesWithFilterExperession(View, " #" & Now.ToString("yyyy-MM-dd") & "#  not between FromDate and Todate ", ErrObj)
            Assert.Equal(0, View.Count)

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
            VisitorManagement.AddVisitorLogs(New VisitorLogs With {.VisitorId = Visitor.VisitorId, .VisitorName = "Gus", .VisitorIntime = CDate(Today("11:00:00")), .VisitorOutTime = CDate("1900-01-01"), .VisitorStatus = "Arrived"}, ErrObj)
            Dim Vehicle As New Vehicle With {.VehicleNumber = "KA01", .VehicleType = "2 Wheeler"}
            VehicleManagement.AddVehicle(Vehicle, ErrObj)
            VehicleLogManagement.AddVehicleLogs(New VehicleLogs With {.VehicleId = Vehicle.VehicleId, .Status = "Arrived", .VehicleIntime = CDate(Today("12:00:00")), .VehicleOutTime = CDate("1900-01-01")}, ErrObj)

            ' Daily visitor logs and frequency of visit (visitor list and its visits).
            Dim Visits As New DataSet
            VisitorManagement.GetVisitorDetailsInDataSetWithFilterExperession(Visits, "1", DayFilter(), ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal(1, Visits.Tables(0).Rows.Count)
            Dim VisitorList As New ArrayList
            VisitorManagement.GetarrVisitorIdWithFilterExperession(VisitorList, " VisitorType = 'Guest' and  VisitorId>0 ", ErrObj)
            Assert.Equal("Gus", CType(VisitorList(0), Visitors).VisitorName)

            ' Vehicle logs, vehiclewise frequency and the number of entries.
            Dim Vehicles As New ArrayList
            VehicleManagement.GetVehicleDetailsInArraylist(" VehicleType='2 Wheeler' and  Vehicles.VehicleId>0", Vehicles, ErrObj)
            Assert.Single(Vehicles)
            Dim VehicleLogs As New DataSet
            ReportManagement.LoadReportDataForVehicleLogs(" Vehicles.VehicleId>0 and VehicleIntime >= #" & Today("00:00:00") & "# and VehicleIntime <= #" & Today("23:59:59") & "#", ErrObj, VehicleLogs)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal("KA01", VehicleLogs.Tables(0).Rows(0)("VehicleNumber"))
        End Using
    End Sub
End Class
