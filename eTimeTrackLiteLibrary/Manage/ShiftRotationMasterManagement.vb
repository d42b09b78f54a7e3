Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Shift rosters: a daily, weekly or monthly rotation of shifts (slots 1-31) from BeginDay
    ''' to EndDay with its weekly offs. The roster of an employee (Employees.ShiftRosterId) is written
    ''' out day by day into the employee's shift schedule, which the attendance calculation reads.</summary>
    Public Class ShiftRotationMasterManagement

        Public Shared Sub AddShiftRotation(ByRef Roster As ShiftRotationMaster, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("ShiftRotationMasters", Roster, "ShiftRotationMasterId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateShiftRotation(ByRef Roster As ShiftRotationMaster, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("ShiftRotationMasters", Roster, "ShiftRotationMasterId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Stores the roster's shift slots (kept in its own row).</summary>
        Public Shared Sub AddUpdateShiftRotationMasterShifts(ByRef Roster As ShiftRotationMaster, ByRef ErrObj As ErrorObj)
            UpdateShiftRotation(Roster, ErrObj)
        End Sub

        Public Shared Sub DeleteShiftRotation(ByVal ShiftRotationMasterId As Integer, ByRef ErrObj As ErrorObj)
            Try
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees WHERE ShiftRosterId=@p0", ShiftRotationMasterId)) > 0 Then
                    ErrObj.Message = "The shift roster is assigned to employees and cannot be deleted."
                    Exit Sub
                End If
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ShiftRotationMasters WHERE ShiftRotationMasterId=@p0", ShiftRotationMasterId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftRotationDetails(ByRef RosterView As DataView, ByRef ErrObj As ErrorObj)
            Try
                RosterView = New DataView(DatabaseConnection.GetDataTable("SELECT *, ShiftRotationMasterType AS ShiftRotationType FROM ShiftRotationMasters ORDER BY ShiftRotationMasterName"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftRotationDetailsById(ByRef Roster As ShiftRotationMaster, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM ShiftRotationMasters WHERE ShiftRotationMasterId=@p0", Roster.ShiftRotationMasterId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Shift roster not found." Else DatabaseConnection.FillEntity(Roster, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftRosterNamesList(ByRef RosterList As ArrayList, ByRef ErrObj As ErrorObj)
            ShiftManagement.FillList("SELECT ShiftRotationMasterId, ShiftRotationMasterName FROM ShiftRotationMasters ORDER BY ShiftRotationMasterName", RosterList, ErrObj)
        End Sub

        ''' <summary>Writes the roster of an employee (its ShiftRosterId) into the employee's schedule.</summary>
        Public Shared Sub AddEmployeeShiftFromRosters(ByVal Employee As Object, ByRef ErrObj As ErrorObj)
            Try
                If CInt(Employee.ShiftRosterId) = 0 Then Exit Sub
                Dim Roster As New ShiftRotationMaster With {.ShiftRotationMasterId = CInt(Employee.ShiftRosterId)}
                GetShiftRotationDetailsById(Roster, ErrObj)
                If ErrObj.Message = "" Then ApplyRoster(Roster, CInt(Employee.EmployeeId))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Writes the changed roster again into the schedules of all employees on it.</summary>
        Public Shared Sub UpdateEmployeeShiftFromRosters(ByRef Roster As ShiftRotationMaster, ByRef ErrObj As ErrorObj)
            Try
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT EmployeeId FROM Employees WHERE ShiftRosterId=@p0", Roster.ShiftRotationMasterId).Rows
                    ApplyRoster(Roster, CInt(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Sub ApplyRoster(ByVal Roster As ShiftRotationMaster, ByVal EmployeeId As Integer)
            Dim Day As Date = Roster.BeginDay.Date
            DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeShiftSchedule WHERE EmployeeId=@p0 AND ShiftDate>=@p1 AND ShiftDate<=@p2", EmployeeId, Day, Roster.EndDay.Date)
            While Day <= Roster.EndDay.Date
                Dim ShiftId As Integer = ShiftOfDay(Roster, Day)
                If ShiftId <> 0 Then DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeShiftSchedule (EmployeeId, ShiftDate, ShiftId) VALUES (@p0,@p1,@p2)", EmployeeId, Day, ShiftId)
                Day = Day.AddDays(1)
            End While
        End Sub

        ''' <summary>The roster's shift on a day: 1 (weekly off) on its weekly offs, else the slot of the
        ''' day (daily: the next checked day of the cycle from BeginDay; weekly: Monday=1 .. Sunday=7;
        ''' monthly: the day of the month); 0 when the slot is empty.</summary>
        Friend Shared Function ShiftOfDay(ByVal Roster As ShiftRotationMaster, ByVal Day As Date) As Integer
            If IsWeeklyOff(Day, Roster.SundayWeeklyOff <> 0, Roster.WeeklyOff1, Roster.SaturdayWeeklyOff <> 0, Roster.WeeklyOff2, Roster.WhichSaturDay) Then Return 1
            Dim Slot As Integer
            Select Case Roster.ShiftRotationMasterType
                Case "Monthly"
                    Slot = Day.Day
                Case "Weekly"
                    Slot = If(Day.DayOfWeek = DayOfWeek.Sunday, 7, CInt(Day.DayOfWeek))
                Case Else
                    Dim Slots As New List(Of Integer)
                    For i As Integer = 1 To 7
                        If CStr(GetType(ShiftRotationMaster).GetProperty("Day" & i).GetValue(Roster, Nothing)) <> "" Then Slots.Add(i)
                    Next
                    If Slots.Count = 0 Then Return 0
                    Slot = Slots(CInt((Day.Date - Roster.BeginDay.Date).TotalDays) Mod Slots.Count)
            End Select
            Return CInt(GetType(ShiftRotationMaster).GetProperty("ShiftId" & Slot).GetValue(Roster, Nothing))
        End Function

        ''' <summary>A weekly off: the first weekly-off day every week, the second one in the weeks of the
        ''' month that WhichSaturday names ("Every", "Alt(2,4)", "Alt(1,3,5)", "1st" .. "5th").</summary>
        Friend Shared Function IsWeeklyOff(ByVal Day As Date, ByVal FirstOn As Boolean, ByVal FirstDay As Integer, ByVal SecondOn As Boolean, ByVal SecondDay As Integer, ByVal WhichSaturday As String) As Boolean
            If FirstOn AndAlso CInt(Day.DayOfWeek) = FirstDay Then Return True
            If Not SecondOn OrElse CInt(Day.DayOfWeek) <> SecondDay Then Return False
            Dim Week As Integer = (Day.Day - 1) \ 7 + 1
            Select Case WhichSaturday
                Case "Every", "" : Return True
                Case "Alt(2,4)" : Return Week = 2 OrElse Week = 4
                Case "Alt(1,3,5)" : Return Week Mod 2 = 1
                Case Else : Return WhichSaturday = {"1st", "2nd", "3rd", "4th", "5th"}(Week - 1)
            End Select
        End Function

    End Class
End Namespace
