Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>The attendance calculation's rules for canteen punches, one punch one day, auto shift.</summary>
<Collection("Database")>
Public Class CanteenNightAndAutoShiftRulesTests

    ' 2026-03-02 is a Monday.
    Private Shared ReadOnly Monday As New Date(2026, 3, 2)

    ''' <summary>Employee Asha (code in devices "7", no category: general shift, no grace), devices Gate (1) and
    ''' Canteen (2).</summary>
    Private Shared Function NewEmployee() As Integer
        ' On a fresh test database the two devices get ids 1 and 2, which Punch's DeviceId
        ' argument relies on.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName, DeviceType) VALUES ('Gate','GT','Attendance'), ('Canteen','CT','Canteen')")
        ' DeviceCode "7" is what links the punches, whose UserId is always '7', to this employee.
        Return DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DepartmentId) VALUES ('E7', 'Asha', '7', 1, 1)")
    End Function

    Private Shared Sub Punch(ByVal At As Date, Optional ByVal Direction As String = "", Optional ByVal DeviceId As Integer = 1)
        ' Every punch carries work code '0'. Direction defaults to empty and DeviceId defaults to
        ' 1, the attendance device.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction, WorkCode) VALUES (@p0, '7', @p1, @p2, '0')", DeviceId, At, Direction)
    End Sub

    ''' <summary>Calculates the days as the Calculate Attendance forms do and returns their rows in date order.</summary>
    Private Shared Function Calculate(ByVal EmployeeId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As DataRowCollection
        ' The range's existing logs are deleted first, as the forms do, so a recalculation writes
        ' fresh rows instead of adding to the old ones. Days outside the range keep their rows.
        CalculateAttendenceManagement.DeleteAttendanceLogByFilter("1", "EmployeeId>0", FromDate, ToDate, New ErrorObj)
        Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(EmployeeId, FromDate, ToDate, Nothing, "EmployeeId>0", True, False))
        ' Rows come back in date order for every day still stored for the employee, not only the
        ' days just calculated.
        Return DatabaseConnection.GetDataTable("SELECT * FROM AttendanceLogs WHERE EmployeeId=@p0 ORDER BY AttendanceDate", EmployeeId).Rows
    End Function

    Private Shared Function NewShift(ByVal Name As String, ByVal Begin As String, ByVal [End] As String) As Integer
        Dim Shift As New Shift With {.ShiftFullName = Name, .ShiftShortName = Name, .ShiftType = "Shift", .ShiftBeginTime = Begin, .ShiftEndTime = [End]}
        ShiftManagement.AddShift(Shift, New ErrorObj)
        ' AddShift fills ShiftId on the object, and this returns it.
        Return Shift.ShiftId
    End Function

    <Fact>
    Public Sub CanteenPunchIsNoArrival()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            ' The canteen device's punch at 8:30 is earlier than any punch on the attendance
            ' device.
            Punch(Monday.AddHours(8).AddMinutes(30), "", 2)
            Punch(Monday.AddHours(9).AddMinutes(45))
            Punch(Monday.AddHours(18))
            Dim Day As DataRow = Calculate(EmployeeId, Monday, Monday)(0)
            ' The in time is the 9:45 punch, and LateBy is 45. Had the 8:30 canteen punch counted
            ' as the arrival, it would have been the in time.
            Assert.Equal({Monday.AddHours(9).AddMinutes(45).ToString(), "45", "P"}, {CDate(Day("InTime")).ToString(), Day("LateBy").ToString(), Day("StatusCode")})
        End Using
    End Sub

    <Fact>
    Public Sub APunchCountsOnOneDayAroundANightShift()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            ' Night shift on Monday (worked) and Wednesday (not worked), general shift on Tuesday and Thursday.
            Dim Night As Integer = NewShift("NS", "21:00", "06:00")
            ' @p0 and @p2 are reused for both rows, and @p3 is Wednesday, so only Monday and
            ' Wednesday get the night shift.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeShiftSchedule (EmployeeId, ShiftDate, ShiftId) VALUES (@p0,@p1,@p2), (@p0,@p3,@p2)", EmployeeId, Monday, Night, Monday.AddDays(2))
            Punch(Monday.AddHours(21), "in")
            Punch(Monday.AddDays(1).AddHours(6), "out")
            Punch(Monday.AddDays(3).AddHours(9), "in")
            Punch(Monday.AddDays(3).AddHours(18), "out")
            ' Four days are calculated, Monday to Thursday.
            Dim Days As DataRowCollection = Calculate(EmployeeId, Monday, Monday.AddDays(3))
            ' Tuesday is absent because its only punch, the 6:00 out, belongs to Monday's night
            ' shift. Wednesday's night shift has no punches, and Thursday is worked on the general
            ' shift.
            Assert.Equal({"P", "A", "A", "P"}, Days.Cast(Of DataRow)().Select(Function(d) CStr(d("StatusCode"))))
            ' New Date(1900, 1, 1) is the value stored for a missing time. Monday's out time is
            ' Tuesday's 6:00, and neither Tuesday nor Wednesday got that punch.
            Assert.Equal({Monday.AddDays(1).AddHours(6), New Date(1900, 1, 1), New Date(1900, 1, 1)}, {CDate(Days(0)("OutTime")), CDate(Days(1)("OutTime")), CDate(Days(2)("InTime"))})
        End Using
    End Sub

    <Fact>
    Public Sub AutoShiftPicksTheGroupsNearestShiftAndPreviousDayShiftKeepsIt()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = NewEmployee()
            ' The group holds shift 2 and a new evening shift from 14:00 to 22:00, the pool that
            ' auto shift picks from.
            Dim Group As New ShiftGroup With {.ShiftGroupFName = "Plant", .ShiftGroupSName = "PL", .ShiftList = New ArrayList From {2, NewShift("EV", "14:00", "22:00")}}
            ShiftGroupManagement.AddShiftGroup(Group, New ErrorObj)
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET ShiftGroupId=@p0", Group.ShiftGroupId)
            DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET IsAutoShift=1")
            ' 14:20 lies nearest the evening shift's 14:00 start, so that shift is picked and
            ' LateBy is 20.
            Punch(Monday.AddHours(14).AddMinutes(20))
            Punch(Monday.AddHours(22))
            Dim Day As DataRow = Calculate(EmployeeId, Monday, Monday)(0)
            Assert.Equal({"EV", "20", "P"}, {Day("ShiftSName"), Day("LateBy").ToString(), Day("StatusCode")})
            ' Previous Day Shift: Tuesday, with no punch to pick by, keeps Monday's shift.
            DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET IsAutoShift=0")
            ' Only Tuesday is deleted and recalculated, so Monday's row stays at index 0 and
            ' Tuesday's row is read at index 1.
            Assert.Equal("EV", Calculate(EmployeeId, Monday.AddDays(1), Monday.AddDays(1))(1)("ShiftSName"))
        End Using
    End Sub

End Class
