Imports Xunit
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage

''' <summary>Shifts, holidays, leaves, manual entries and the attendance calculation.</summary>
<Collection("Database")>
Public Class ShiftsLeavesAndAttendanceTests

    ' 2026-03-01 is a Sunday: Monday is the 2nd.
    Private Shared ReadOnly Monday As New Date(2026, 3, 2)

    ''' <summary>The employee, category and device-log columns this area reads, where
    ''' their tables are not in the schema yet; one employee (code in devices "7") of category 1 (grace
    ''' 10 minutes, Sunday off).</summary>
    Private Shared Function NewEmployee() As Integer
        ' Each column is added only when GetColumns does not already list it, because ALTER TABLE
        ' ... ADD fails on a column that exists; the columns are added without a type, which
        ' SQLite accepts.
        Dim Columns As List(Of String) = DatabaseConnection.GetColumns("Employees")
        For Each Name As String In {"EmployeeCode", "EmployeeName", "DeviceCode", "Status", "CompanyId", "DepartmentId", "CategoryId", "ShiftRosterId"}
            If Not Columns.Contains(Name) Then DatabaseConnection.ExecuteNonQuery("ALTER TABLE Employees ADD " & Name)
        Next
        ' Same guard as the employee columns: DeviceSName is added to Devices only when it is
        ' missing.
        If Not DatabaseConnection.GetColumns("Devices").Contains("DeviceSName") Then DatabaseConnection.ExecuteNonQuery("ALTER TABLE Devices ADD DeviceSName")
        ' CREATE TABLE IF NOT EXISTS leaves a table the schema already has untouched, so these
        ' statements can run in every test.
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS Departments (DepartmentId INTEGER PRIMARY KEY, DepartmentFName, DepartmentSName)")
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS Categories (CategoryId INTEGER PRIMARY KEY, CategoryFName, CategorySName, GraceTime, EarlyGoingGraceTime, SundayWeeklyOff, WeeklyOff1, SaturdayWeeklyOff, WeeklyOff2, WhichSaturday)")
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS DeviceLogs (DeviceLogId INTEGER PRIMARY KEY AUTOINCREMENT, DeviceId INTEGER, UserId TEXT, LogDate DATETIME, Direction TEXT, WorkCode TEXT)")
        ' INSERT OR REPLACE resets category 1 to known values even if a row with that id exists: a
        ' grace of 10 minutes, no early-going grace, Sunday as weekly off, and the 'Total Duration
        ' - Shift Hours' overtime formula that the overtime tests below rely on.
        DatabaseConnection.ExecuteNonQuery("INSERT OR REPLACE INTO Categories (CategoryId, CategoryFName, CategorySName, GraceTime, EarlyGoingGraceTime, SundayWeeklyOff, WeeklyOff1, SaturdayWeeklyOff, WeeklyOff2, OvertimeFormula) VALUES (1, 'G', 'G', 10, 0, 1, 0, 0, 6, 'Total Duration - Shift Hours')")
        ' The returned id is used as the EmployeeId throughout. DeviceCode '7' is what Punch
        ' writes as UserId, and CompanyId 1 matches the CompanyIdList "1" that LogIn gives the
        ' user.
        Return DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DepartmentId, CategoryId, ShiftRosterId) VALUES ('E7', 'Asha', '7', 1, 1, 1, 0)")
    End Function

    Private Shared Sub LogIn()
        ' The forms read the logged-in user. CompanyIdList "1" lets that user see company 1, where
        ' NewEmployee puts the employee.
        eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
    End Sub

    Private Shared Sub Punch(ByVal At As Date, Optional ByVal Direction As String = "")
        ' Parameters bind in order to @p0 and @p1. UserId '7' ties the log to the employee through
        ' DeviceCode. Direction is empty unless a test passes "in" or "out", as the night-shift
        ' test does.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction, WorkCode) VALUES (1, '7', @p0, @p1, '0')", At, Direction)
    End Sub

    ''' <summary>Calculates the day and returns its AttendanceLogs row.</summary>
    Private Shared Function Calculate(ByVal EmployeeId As Integer, ByVal Day As Date) As DataRow
        Dim Result As DataSet = Nothing
        ' The method returns an empty string on success, so any message fails the test here.
        ' Rows(0) then throws if the calculation wrote no row for that day.
        Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(EmployeeId, Day, Day, Result, "EmployeeId>0", True, False))
        Return DatabaseConnection.GetDataTable("SELECT * FROM AttendanceLogs WHERE EmployeeId=@p0 AND AttendanceDate=@p1", EmployeeId, Day).Rows(0)
    End Function

    ' ---- the jobs: each added and seen in its list

    <Fact>
    Public Sub ShiftAddedIsListed()
        ' Each test gets its own database folder, and Dispose unloads it again.
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            ShiftManagement.AddShift(New Shift With {.ShiftFullName = "Morning", .ShiftShortName = "M", .ShiftType = "Shift", .ShiftBeginTime = "06:00", .ShiftEndTime = "14:00"}, Err)
            Dim View As DataView = Nothing
            ShiftManagement.GetShiftDetails(View, Err)
            Assert.Equal("", Err.Message)
            ' The new shift is found by its short name, and its begin time comes back exactly as
            ' it was entered.
            Assert.Equal("06:00", View.ToTable().Select("ShiftSName='M'")(0)("BeginTime"))
            ' A second shift with the same short name "M" is expected to be refused; the error
            ' text says it already exists.
            ShiftManagement.AddShift(New Shift With {.ShiftFullName = "Again", .ShiftShortName = "M", .ShiftType = "Shift"}, Err)
            Assert.Contains("already exists", Err.Message)
        End Using
    End Sub

    <Fact>
    Public Sub ShiftGroupKeepsItsShifts()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            ' The shift list holds RecordList objects. Id 2 is the built-in general shift, which
            ' the roster test below also uses as 2.
            Dim Group As New ShiftGroup With {.ShiftGroupFName = "Plant", .ShiftGroupSName = "PL", .ShiftList = New ArrayList From {New RecordList With {.Id = 2, .Name = "GS"}}}
            ShiftGroupManagement.AddShiftGroup(Group, Err)
            ' AddShiftGroup is expected to fill ShiftGroupId on Group, so the reload can look the
            ' group up by that id.
            Dim Loaded As New ShiftGroup With {.ShiftGroupId = Group.ShiftGroupId}
            ShiftGroupManagement.GetShiftGroupDetailsById(Loaded, Err)
            Assert.Equal("", Err.Message)
            ' After the round trip, ShiftList holds the plain shift id 2, not the RecordList
            ' object that was stored.
            Assert.Equal(New Object() {2}, Loaded.ShiftList.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub RosterIsWrittenIntoTheEmployeeSchedule()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Dim Err As New ErrorObj
            ' The night shift crosses midnight, from 22:00 to 06:00 the next day.
            Dim Night As New Shift With {.ShiftFullName = "Night", .ShiftShortName = "N", .ShiftType = "Shift", .ShiftBeginTime = "22:00", .ShiftEndTime = "06:00"}
            ShiftManagement.AddShift(Night, Err)
            ' Weekly: Monday..Saturday general shift, except night shift on Wednesday; Sunday off.
            Dim Roster As New ShiftRotationMaster With {.ShiftRotationMasterName = "Weekly", .ShiftRotationMasterType = "Weekly", .BeginDay = Monday.AddDays(-1), .EndDay = Monday.AddDays(6), .SundayWeeklyOff = -1, .WeeklyOff1 = 0,
                .ShiftId1 = 2, .ShiftId2 = 2, .ShiftId3 = Night.ShiftId, .ShiftId4 = 2, .ShiftId5 = 2, .ShiftId6 = 2, .ShiftId7 = 2}
            ' The roster runs from Sunday the 1st to Sunday the 8th. ShiftId1 is Monday, so
            ' ShiftId3 is Wednesday.
            ShiftRotationMasterManagement.AddShiftRotation(Roster, Err)
            ' The update has no WHERE clause, so it links the only employee to the roster before
            ' the roster's shifts are written out.
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET ShiftRosterId=@p0", Roster.ShiftRotationMasterId)
            ShiftRotationMasterManagement.UpdateEmployeeShiftFromRosters(Roster, Err)
            Assert.Equal("", Err.Message)
            Dim Schedule As DataSet = Nothing
            ' Schedule columns are named by day of the month. In the assertion, "1" is Sunday the
            ' 1st, which is a weekly off because SundayWeeklyOff is -1; "4" is Wednesday the 4th,
            ' which gets the night shift.
            EmployeeShiftManagement.GetEmployeeShiftsSchedule(Schedule, "", True, "", Err, Monday)
            Dim Row As DataRow = Schedule.Tables(0).Rows(0)
            Assert.Equal({"WO", "GS", "GS", "N"}, {Row("1"), Row("2"), Row("3"), Row("4")})
        End Using
    End Sub

    <Fact>
    Public Sub HolidayAddedIsListed()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            ' CompanyId 0 is matched by the CompanyId=0 branch of the filter below. In SQL, AND
            ' binds tighter than OR, so HolidayId>0 applies only to that branch.
            HolidayManagement.AddHoliday(New Holiday With {.HolidayName = "Founders", .HolidayDate = Monday, .CompanyId = 0}, Err)
            Dim View As DataView = Nothing
            HolidayManagement.GetHolidayDetailsWithFilterExperession(View, True, "1", "Holidays.CompanyId = 1 or Holidays.CompanyId=0 and  HolidayId >0 ", Err)
            Assert.Equal("", Err.Message)
            Assert.Equal("Founders", View(0)("HolidayName"))
        End Using
    End Sub

    <Fact>
    Public Sub LeaveTypeAddedIsListed()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            ' The name list is expected to hold three built-in types first, so the new type comes
            ' fourth, at index 3.
            LeaveTypeManagement.AddLeaveType(New LeaveType With {.LeaveTypeFName = "Maternity Leave", .LeaveTypeSName = "ML", .YearlyLimit = 12, .MarkedAs = "Leave"}, Err)
            Dim Names As New ArrayList
            LeaveTypeManagement.GetLeaveTypeNamesList(Names, Err)
            Assert.Equal("", Err.Message)
            ' After the built-in PL, CL and SL.
            Assert.Equal("ML", CType(Names(3), RecordList).Name)
        End Using
    End Sub

    <Fact>
    Public Sub LeaveEntryAddedIsListedAndBalanceIsKept()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Dim Err As New ErrorObj
            Dim LeaveType As New LeaveType With {.LeaveTypeFName = "Maternity Leave", .LeaveTypeSName = "ML", .YearlyLimit = 2, .MarkedAs = "Leave"}
            LeaveTypeManagement.AddLeaveType(LeaveType, Err)
            Dim Negative As New ArrayList
            ' With a limit of 2, Monday and Tuesday use the whole year's allowance. IsApproved
            ' "-1" is what the grid later shows as "Approved". The Negative list collects
            ' employees whose leave is refused.
            LeaveEntryManagement.AddLeaveEntry(New LeaveEntry With {.EmployeeList = New ArrayList From {EmployeeId}, .LeaveTypeId = LeaveType.LeaveTypeId, .FromDate = Monday, .ToDate = Monday.AddDays(1), .LeaveStatus = "FullDay", .IsApproved = "-1"}, Negative, Err, False)
            LogIn()
            Dim Form As New eTimeTrackLite.frmLeaveEntries
            Dim Driver As New FormDriver
            ' FormDriver shows the form, and Click later calls the named handler, much as a button
            ' press would.
            Driver.Run(Form, Sub() Form.Show())
            ' The filter date is set to Monday so the grid takes in Monday's entry.
            Form.dtp_FromDate.Value = Monday
            Driver.Click(Form, "btn_filter_Click")
            ' Only the Monday-to-Tuesday entry is expected, as a single row.
            Assert.Equal(1, Form.Dg_LeaveEntry.Rows.Count)
            Assert.Equal("Approved", Form.Dg_LeaveEntry.Rows(0).Cells("ApprovedStatus").Value)
            Form.Close()
            ' A third day is beyond the yearly limit of 2: refused and the employee is named.
            LeaveEntryManagement.AddLeaveEntry(New LeaveEntry With {.EmployeeList = New ArrayList From {EmployeeId}, .LeaveTypeId = LeaveType.LeaveTypeId, .FromDate = Monday.AddDays(7), .ToDate = Monday.AddDays(7), .LeaveStatus = "FullDay"}, Negative, Err, False)
            ' Negative is reused from the first call, so this assertion also shows that the first
            ' call refused nobody. Only the Monday-the-9th request is listed.
            Assert.Equal(New Object() {EmployeeId}, Negative.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub OutdoorEntryAddedIsListed()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Dim Err As New ErrorObj
            ' This is an outdoor ("OD") entry for Monday from 10:00 to 12:00. It is keyed by
            ' EmployeeId.
            SpecialEntryManagement.AddSpecialEntry(New SpecialEntry With {.EmployeeList = New ArrayList From {EmployeeId}, .SpecialType = "OD", .FromDate = Monday, .ToDate = Monday, .BeginTime = "10:00", .EndTime = "12:00"}, Err)
            Dim View As DataView = Nothing
            ' The filter matches on both the entry type and the employee's name.
            SpecialEntryManagement.GetSpecialEntryDetailsWithFilterExperession(View, "1", True, " SpecialType = 'OD' and EmployeeName Like '%Asha%' ", Err)
            Assert.Equal("", Err.Message)
            Assert.Equal("10:00", View(0)("BeginTime"))
        End Using
    End Sub

    <Fact>
    Public Sub ManualPunchIsSeenInTheLogRecords()
        Using Db As New TestDatabase
            NewEmployee()
            Dim Err As New ErrorObj
            ' Unlike leave and special entries, a manual entry's EmployeeList holds the device
            ' code "7", not the EmployeeId.
            ManualEntryManagement.AddManualEntry(New ManualEntry With {.EmployeeList = New ArrayList From {"7"}, .DeviceId = 1, .Direction = "in", .ManualEntryDate = Monday.AddHours(9), .IsApproved = True}, Err)
            Dim View As DataView = Nothing
            ' Month and year are passed as strings, and they select March 2026.
            ManualEntryManagement.GetEmployeeLogDetailsWithFilterExperession(View, "1", "EmployeeCode = 'E7'", Err, "3", "2026")
            Assert.Equal("", Err.Message)
            ' TableName tells which table a log row came from. Here the punch comes from
            ' ManualEntries, not DeviceLogs.
            Assert.Equal("ManualEntries", View(0)("TableName"))
            Assert.Equal(Monday.AddHours(9), CDate(View(0)("LogDate")))
        End Using
    End Sub

    ' ---- the calculation's rules (general shift 09:00-18:00, grace 10 minutes, Sunday off)

    <Fact>
    Public Sub OnTimeWithinGraceIsPresent()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Punch(Monday.AddHours(9).AddMinutes(5))
            Punch(Monday.AddHours(18))
            Dim Row As DataRow = Calculate(EmployeeId, Monday)
            ' 09:05 to 18:00 is 535 minutes. The 5 minutes late fall within the 10-minute grace,
            ' so LateBy is 0. Under 'Total Duration - Shift Hours', 535 minus the 540-minute
            ' 09:00–18:00 shift is negative, and OverTime is expected to be 0.
            Assert.Equal({"P", "0", "0", "535", "0"}, {Row("StatusCode"), Row("LateBy").ToString(), Row("EarlyBy").ToString(), Row("Duration").ToString(), Row("OverTime").ToString()})
        End Using
    End Sub

    <Fact>
    Public Sub LateBeyondGraceCountsAllTheMinutes()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Punch(Monday.AddHours(9).AddMinutes(20))
            Punch(Monday.AddHours(18))
            ' 20 minutes late is past the 10-minute grace. The full 20 is counted, not 20 minus
            ' 10. The column reads back as a Long.
            Assert.Equal(20L, Calculate(EmployeeId, Monday)("LateBy"))
        End Using
    End Sub

    <Fact>
    Public Sub EarlyGoingIsCounted()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Punch(Monday.AddHours(9))
            Punch(Monday.AddHours(17).AddMinutes(30))
            ' Leaving at 17:30 is 30 minutes before the 18:00 shift end. The category sets no
            ' early-going grace, so all 30 minutes count.
            Assert.Equal(30L, Calculate(EmployeeId, Monday)("EarlyBy"))
        End Using
    End Sub

    <Fact>
    Public Sub OnePunchIsAMissedOutPunch()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Punch(Monday.AddHours(9))
            Dim Row As DataRow = Calculate(EmployeeId, Monday)
            ' A lone 09:00 punch has no matching out punch. The status becomes MOP, and the
            ' MissedOutPunch flag reads -1.
            Assert.Equal({"MOP", "-1"}, {Row("StatusCode"), Row("MissedOutPunch").ToString()})
        End Using
    End Sub

    <Fact>
    Public Sub NoPunchOnAWorkingDayIsAbsentAndSeenInTheRegister()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            ' No punches exist, so the day is expected to be absent. The returned row is ignored
            ' because the register query below checks it.
            Calculate(EmployeeId, Monday)
            Dim View As DataView = Nothing, Err As New ErrorObj
            AttendenceManagement.GetEmployeeAttendenceDetails(Monday, Monday, View, "1", "EmployeeId>0 and Absent>0", True, Err)
            Assert.Equal("", Err.Message)
            ' An absent day's InTime reads as 1900-01-01 00:00:00, not as a null.
            Assert.Equal({"A", "1900-01-01 00:00:00"}, {View(0)("StatusCode"), View(0)("InTime")})
        End Using
    End Sub

    <Fact>
    Public Sub SundayIsTheCategorysWeeklyOff()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            ' Sunday the 1st has no punches. Category 1 marks Sunday as weekly off, so the day is
            ' WO, not A.
            Assert.Equal("WO", Calculate(EmployeeId, Monday.AddDays(-1))("StatusCode"))
        End Using
    End Sub

    <Fact>
    Public Sub HolidayIsMarked()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            ' The holiday uses CompanyId 1, the employee's company.
            HolidayManagement.AddHoliday(New Holiday With {.HolidayName = "Founders", .HolidayDate = Monday, .CompanyId = 1}, New ErrorObj)
            Assert.Equal("H", Calculate(EmployeeId, Monday)("StatusCode"))
        End Using
    End Sub

    <Fact>
    Public Sub LeaveDayTakesTheLeaveCode()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Dim LeaveType As New LeaveType With {.LeaveTypeFName = "Maternity Leave", .LeaveTypeSName = "ML", .YearlyLimit = 5, .MarkedAs = "Leave"}
            LeaveTypeManagement.AddLeaveType(LeaveType, New ErrorObj)
            LeaveEntryManagement.AddLeaveEntry(New LeaveEntry With {.EmployeeList = New ArrayList From {EmployeeId}, .LeaveTypeId = LeaveType.LeaveTypeId, .FromDate = Monday, .ToDate = Monday, .LeaveStatus = "FullDay"}, New ArrayList, New ErrorObj, False)
            Dim Row As DataRow = Calculate(EmployeeId, Monday)
            ' A full-day leave shows the leave type's short name as the status, and IsOnLeave
            ' reads -1.
            Assert.Equal({"ML", "-1"}, {Row("StatusCode"), Row("IsOnLeave").ToString()})
        End Using
    End Sub

    <Fact>
    Public Sub OvertimeIsTheTimeBeyondTheShiftAndAPreservedEditSurvives()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Punch(Monday.AddHours(9))
            Punch(Monday.AddHours(20))
            Dim Row As DataRow = Calculate(EmployeeId, Monday)
            ' 09:00 to 20:00 is 660 minutes. Minus the 540-minute shift, that leaves 120 minutes
            ' of overtime.
            Assert.Equal(120L, Row("OverTime"))
            ' The overtime is set to 60 with the flag True. After the logs are deleted and the day
            ' is recalculated, the expected value is that 60, not 120.
            AttendenceManagement.UpdateOverTime(New ArrayList From {Row("AttendanceLogId")}, "60", True, New ErrorObj)
            CalculateAttendenceManagement.DeleteAttendanceLogByFilter("1", "EmployeeId>0", Monday, Monday, New ErrorObj)
            Assert.Equal(60L, Calculate(EmployeeId, Monday)("OverTime"))
        End Using
    End Sub

    <Fact>
    Public Sub OvertimeFollowsTheCategorysFormula()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Punch(Monday.AddHours(8))
            Punch(Monday.AddHours(19))
            ' 'Out Punch - Shift End Time' ignores the early 08:00 arrival: 19:00 minus 18:00
            ' gives 60. The default formula would give 660 minus 540, which is 120.
            DatabaseConnection.ExecuteNonQuery("UPDATE Categories SET OvertimeFormula='Out Punch - Shift End Time'")
            Assert.Equal(60L, Calculate(EmployeeId, Monday)("OverTime"))
            DatabaseConnection.ExecuteNonQuery("UPDATE Categories SET OvertimeFormula='OT Not Applicable'")
            Assert.Equal(0L, Calculate(EmployeeId, Monday)("OverTime"))
        End Using
    End Sub

    <Fact>
    Public Sub NoDayBeforeJoiningIsCalculated()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            ' The joining date is set to Monday for every employee, and there is only one.
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET DOJ=@p0", Monday)
            Dim Result As DataSet = Nothing
            ' The range runs Monday the 23rd of February to Monday the 2nd of March, which is 8
            ' days. Only Monday is on or after joining, so exactly one row is expected.
            CalculateAttendenceManagement.CalculateEmployeeAttendance(EmployeeId, Monday.AddDays(-7), Monday, Result, "EmployeeId>0", True, False)
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM AttendanceLogs"))
        End Using
    End Sub

    <Fact>
    Public Sub NightShiftEndsOnTheNextDay()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            Dim Err As New ErrorObj
            Dim Night As New Shift With {.ShiftFullName = "Night", .ShiftShortName = "N", .ShiftType = "Shift", .ShiftBeginTime = "22:00", .ShiftEndTime = "06:00"}
            ShiftManagement.AddShift(Night, Err)
            ' The night shift is assigned to the employee for Monday through Sunday.
            EmployeeShiftManagement.AddEmployeeShift(New EmployeeShift With {.EmployeeList = New ArrayList From {EmployeeId}, .ShiftId = Night.ShiftId, .ShiftType = "Shift", .FromDate = Monday, .ToDate = Monday.AddDays(6)}, Err)
            Punch(Monday.AddHours(21).AddMinutes(55), "in")
            Punch(Monday.AddDays(1).AddHours(6).AddMinutes(10), "out")
            Dim Row As DataRow = Calculate(EmployeeId, Monday)
            ' The punches run from 21:55 to 06:10 the next morning, which is 495 minutes. That is
            ' 15 minutes beyond the 480-minute 22:00–06:00 shift. The test expects Duration 480
            ' and OverTime 15.
            Assert.Equal({"P", "N", "480", "15"}, {Row("StatusCode"), Row("ShiftSName"), Row("Duration").ToString(), Row("OverTime").ToString()})
            ' The out punch falls on Tuesday but is kept on Monday's row as its OutTime.
            Assert.Equal(Monday.AddDays(1).AddHours(6).AddMinutes(10), CDate(Row("OutTime")))
        End Using
    End Sub

    ' ---- through the forms

    <Fact>
    Public Sub RecalculateAttendanceFillsTheRegister()
        Using Db As New TestDatabase
            NewEmployee()
            Punch(Monday.AddHours(9))
            Punch(Monday.AddHours(18))
            LogIn()
            Dim Driver As New FormDriver
            Dim Calculation As New eTimeTrackLite.frmCalculateAttendance
            Driver.Run(Calculation, Sub() Calculation.Show())
            ' The range runs from Sunday the 1st to Tuesday the 3rd, so Wednesday is left
            ' uncalculated.
            Calculation.dtp_FromDate.Value = Monday.AddDays(-1)
            Calculation.dtp_ToDate.Value = Monday.AddDays(1)
            Driver.Click(Calculation, "btn_Calculate_Click")
            Calculation.Close()
            ' Shown records each message as "Kind|Text", in the order it was shown. Exactly one
            ' success message is expected.
            Assert.Equal({"Success|Attendance Calculated Successfully "}, Driver.Shown)
            Dim Register As New eTimeTrackLite.frmAttendanceRegister
            Driver.Run(Register, Sub() Register.Show())
            Register.drp_Month.SelectedValue = 3
            Register.drp_Year.SelectedValue = 2026
            Driver.Click(Register, "btn_Go_Click")
            Dim Row As DataGridViewRow = Register.dg_EmployeeAttendeanceRegister.Rows(0)
            ' Sunday is WO, Monday is P from the two punches, and Tuesday has no punches, so it is
            ' A. Wednesday has no row, and Convert.ToString turns its empty cell into "".
            Assert.Equal({"WO", "P", "A", ""}, {Row.Cells("d1").Value, Row.Cells("d2").Value, Row.Cells("d3").Value, Convert.ToString(Row.Cells("d4").Value)})
            Register.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AttendanceLogsShowTheChosenDay()
        Using Db As New TestDatabase
            ' With no punches, Monday is calculated as absent.
            Calculate(NewEmployee(), Monday)
            LogIn()
            Dim Form As New eTimeTrackLite.frmAttLogs
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            ' Setting the date to Monday is enough for the grid to show that day's row. No button
            ' is clicked.
            Form.dtp_ToDate.Value = Monday
            Assert.Equal("A", Form.dg_EmployeeAttendeanceLogs.Rows(0).Cells("Status").Value)
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ManualPunchNeedsAnEmployeeTicked()
        Using Db As New TestDatabase
            NewEmployee()
            LogIn()
            Dim Form As New eTimeTrackLite.frmAddManualEntry
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            Form.dtp_LogDate.Value = Monday.AddHours(9)
            Driver.Click(Form, "btn_add_Click")
            ' The first click, made with nobody ticked, raises the error. Ticking the first row
            ' makes the second click succeed.
            Form.dg_EmployeeList.Rows(0).Cells("Check").Value = 1
            Driver.Click(Form, "btn_add_Click")
            Assert.Equal({"Error|Please Select Atleast One Employee", "Success|Manual Entry Added Successfully."}, Driver.Shown)
            ' The manual entry is stored under UserId '7', the device code, not under the
            ' EmployeeId.
            Assert.Equal(Monday.AddHours(9), CDate(DatabaseConnection.ExecuteScalar("SELECT ManualEntryDate FROM ManualEntries WHERE UserId='7'")))
        End Using
    End Sub

End Class
