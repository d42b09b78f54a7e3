Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>Reports, canteen and memos (issues 7 and 8): the data the report viewer receives.</summary>
<Collection("Database")>
Public Class Issue7Tests

    ' The employee, attendance and device-log tables belong to issues 4, 5 and 6; until they land the
    ' test gives them the columns the report code reads.
    Private Shared Sub MakeDays()
        Dim Have As List(Of String) = DatabaseConnection.GetColumns("Employees")
        For Each Column As String In "EmployeeCode EmployeeName DeviceCode CompanyId DepartmentId CategoryId Designation EmployementType Location Grade Team Gender DOJ ContactNo Email RecordStatus Status".Split(" "c)
            If Not Have.Contains(Column) Then DatabaseConnection.ExecuteNonQuery("ALTER TABLE Employees ADD COLUMN " & Column & If(Column.EndsWith("Id"), " INTEGER DEFAULT 1", " TEXT DEFAULT ''"))
        Next
        Have = DatabaseConnection.GetColumns("Devices")
        For Each Column As String In "DeviceFName DeviceSName DeviceType DeviceDirection".Split(" "c)
            If Not Have.Contains(Column) Then DatabaseConnection.ExecuteNonQuery("ALTER TABLE Devices ADD COLUMN " & Column & " TEXT DEFAULT ''")
        Next
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS Departments (DepartmentId INTEGER PRIMARY KEY, DepartmentFName TEXT, DepartmentSName TEXT)")
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS Categories (CategoryId INTEGER PRIMARY KEY, CategoryFName TEXT, CategorySName TEXT)")
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS AttendanceLogs (AttendanceLogId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER, AttendanceDate DATETIME, " &
            "InTime DATETIME, OutTime DATETIME, Duration INTEGER DEFAULT 0, LateBy INTEGER DEFAULT 0, EarlyBy INTEGER DEFAULT 0, OverTime INTEGER DEFAULT 0, Present REAL DEFAULT 0, " &
            "Absent REAL DEFAULT 0, Status TEXT DEFAULT '')")
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS DeviceLogs (DeviceLogId INTEGER PRIMARY KEY AUTOINCREMENT, DeviceId INTEGER, DeviceEmpCode TEXT, LogDate DATETIME, Direction TEXT DEFAULT '', WorkCode INTEGER DEFAULT 0)")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode) VALUES ('E1', 'Asha', '1'), ('E2', 'Ravi', '2')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO AttendanceLogs (EmployeeId, AttendanceDate, Duration, LateBy, Present, Absent, Status) VALUES " &
            "(1, '2026-03-02 00:00:00', 480, 15, 1, 0, 'Present'), (2, '2026-03-02 00:00:00', 0, 0, 0, 1, 'Absent'), (1, '2026-03-03 00:00:00', 470, 0, 1, 0, 'Present')")
    End Sub

    <Fact>
    Public Sub DailyAndMonthlySourceHoldsTheFilteredDays()
        Using Db As New TestDatabase
            MakeDays()
            Dim Err As New ErrorObj, Ds As New DataSet
            ReportManagement.LoadReportData("CompanyId in (1) and Absent=1 and AttendanceDate>=#2026-03-01# and AttendanceDate<=#2026-03-31#", Err, Ds)
            Assert.Equal("", Err.Message)
            Assert.Equal(1, Ds.Tables(0).Rows.Count)
            Assert.Equal("Ravi", Ds.Tables(0).Rows(0)("EmployeeName"))
            Assert.Equal("DC", Ds.Tables(0).Rows(0)("CompanySName"))
            Ds = New DataSet
            ReportManagement.LoadReportData("EmployeeId=1 and AttendanceDate>=#2026-03-03#", Err, Ds)
            Assert.Equal(1, Ds.Tables(0).Rows.Count)
            Assert.Equal(470L, CLng(Ds.Tables(0).Rows(0)("Duration")))
        End Using
    End Sub

    <Fact>
    Public Sub MemoListHoldsTheLateEmployeesOfTheDay()
        Using Db As New TestDatabase
            MakeDays()
            Dim Err As New ErrorObj, View As New DataView
            ReportManagement.GetGenerateMemoDetails(View, "1", "(LateBy > 0 or EarlyBy > 0) and AttendanceDate = #2026-03-02#  ", Err)
            Assert.Equal("", Err.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal("E1", View(0)("EmployeeCode"))
        End Using
    End Sub

    <Fact>
    Public Sub CanteenPunchesCarryTheirItemAndContributions()
        Using Db As New TestDatabase
            MakeDays()
            Dim Err As New ErrorObj
            Dim Item As New CanteenItem With {.CanteenItemName = "Lunch", .CanteenItemSName = "LN", .CanteenItemCode = "5", .EmployeeContribution = "20", .EmployerContribution = "30"}
            CanteenItemManagement.AddCanteenItem(Item, Err)
            Assert.Equal("", Err.Message)
            CanteenItemManagement.AddCanteenItem(New CanteenItem With {.CanteenItemName = "Other", .CanteenItemCode = "5"}, Err)
            Assert.NotEqual("", Err.Message)
            Dim Timing As New CanteenTiming With {.CanteenTimingName = "Noon", .DefaultItem = Item.CanteenItemId, .BeginTime = "12:00", .EndTime = "14:00"}
            CanteenTimingManagement.AddCanteenTiming(Timing, Err)
            Dim Timings As New DataView
            CanteenTimingManagement.GetCanteenTimingDetails(Timings, Err)
            Assert.Equal("LN", Timings(0)("CanteenItemSName"))
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, DeviceEmpCode, LogDate, WorkCode) VALUES (1, '1', '2026-03-02 12:30:00', 5), (1, '2', '2026-03-04 12:30:00', 5)")
            Dim Logs As New DataSet
            ReportManagement.GetEmployeeCanteenLogsInDatasset(Logs, "", Err, "#2026-03-02#", "#2026-03-02#", " Asc")
            Assert.Equal("", Err.Message)
            Assert.Equal(1, Logs.Tables(0).Rows.Count)
            Assert.Equal("LN", Logs.Tables(0).Rows(0)("CanteenItemSName"))
            Assert.Equal(20.0, CDbl(Logs.Tables(0).Rows(0)("EmployeeContribution")))
        End Using
    End Sub

    <Fact>
    Public Sub CustomExportFieldsAndOTSettingsAreKept()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Fields As New ArrayList From {New RecordList With {.Name = "Employee Code", .Valuename = "EmployeeCode"}, New RecordList With {.Name = "InTime", .Valuename = "InTime"}}
            ReportManagement.SaveExportedList("Attendance Logs", Fields, Err)
            Dim Loaded As New ArrayList
            ReportManagement.GetCustomReportField("Attendance Logs", Err, Loaded)
            Assert.Equal(2, Loaded.Count)
            Assert.Equal("InTime", CType(Loaded(1), RecordList).Valuename)
            ReportManagement.UpdateCustomOTSettings("WD", "NOT", "HOT", "WOT", 1.5, 2, 2.5, Err)
            Dim Ds As New DataSet
            ReportManagement.GetCustomOTSettings(Err, Ds)
            Assert.Equal(1, Ds.Tables(0).Rows.Count)
            Assert.Equal(2.5, CDbl(Ds.Tables(0).Rows(0)("WeekOffOTMultiplyBy")))
        End Using
    End Sub

End Class
