Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Shifts: their details and the lists the forms choose them from. Shift 1 is the
    ''' weekly off, shift 2 the general (fixed) shift of the master settings.</summary>
    Public Class ShiftManagement

        Public Shared Sub AddShift(ByRef Shift As Shift, ByRef ErrObj As ErrorObj)
            Try
                ' Nothing is inserted when the short name is taken; in that case CheckName has
                ' already set ErrObj.Message. The new shift's ShiftId is passed as the id to leave
                ' out, so the name is compared with every row whose id differs from it.
                If CheckName(Shift.ShiftShortName, Shift.ShiftId, ErrObj) Then DatabaseConnection.InsertEntity("Shifts", Shift, "ShiftId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateShift(ByRef Shift As Shift, ByRef ErrObj As ErrorObj)
            Try
                ' The shift's own row is left out of the name check, so saving it with an
                ' unchanged short name passes.
                If CheckName(Shift.ShiftShortName, Shift.ShiftId, ErrObj) Then DatabaseConnection.UpdateEntity("Shifts", Shift, "ShiftId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Short names identify shifts and calendars in the rosters and schedules: they stay unique.</summary>
        Friend Shared Function CheckName(ByVal ShortName As String, ByVal Id As Integer, ByRef ErrObj As ErrorObj) As Boolean
            ' This counts other rows with the same short name. For example, if shift 3 is 'GEN',
            ' renaming shift 4 to 'GEN' counts 1 and sets the message, while saving shift 3 as
            ' 'GEN' counts 0.
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Shifts WHERE ShiftShortName=@p0 AND ShiftId<>@p1", ShortName, Id)) > 0 Then ErrObj.Message = "Short Name '" & ShortName & "' already exists."
            ' The result is read from ErrObj.Message, so a message already set before the call
            ' makes this return False even for a free name.
            Return ErrObj.Message = ""
        End Function

        ''' <summary>Deletes a shift that nothing uses; the weekly off and the general shift stay.</summary>
        Public Shared Sub DeleteShift(ByVal ShiftId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Ids 1 and 2 are refused, as is any id below 1.
                If ShiftId <= 2 Then
                    ErrObj.Message = "This shift is used by the program and cannot be deleted."
                ElseIf CInt(DatabaseConnection.ExecuteScalar("SELECT (SELECT COUNT(*) FROM EmployeeShifts WHERE ShiftId=@p0)+(SELECT COUNT(*) FROM CompanyDepartmentShifts WHERE ShiftId=@p0)+(SELECT COUNT(*) FROM ShiftCalendarShifts WHERE ShiftId=@p0)+(SELECT COUNT(*) FROM EmployeeShiftSchedule WHERE ShiftId=@p0)", ShiftId)) > 0 Then
                    ErrObj.Message = "The shift is assigned and cannot be deleted."
                Else
                    ' Only group memberships are removed along with the shift; every other use was
                    ' ruled out above.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM ShiftGroupShifts WHERE ShiftId=@p0", ShiftId)
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM Shifts WHERE ShiftId=@p0", ShiftId)
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The shifts (not calendars) for the shift list.</summary>
        Public Shared Sub GetShiftDetails(ByRef ShiftView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' Only rows of type 'Shift' are returned. The aliases repeat four columns under a
                ' second name, beside the originals that * already returns.
                ShiftView = New DataView(DatabaseConnection.GetDataTable("SELECT *, ShiftFullName AS ShiftFName, ShiftShortName AS ShiftSName, ShiftBeginTime AS BeginTime, ShiftEndTime AS EndTime FROM Shifts WHERE ShiftType='Shift' ORDER BY ShiftId"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftDetailsById(ByRef Shift As Shift, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Shifts WHERE ShiftId=@p0", Shift.ShiftId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Shift not found." Else DatabaseConnection.FillEntity(Shift, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftNamesList(ByRef ShiftList As ArrayList, ByRef ErrObj As ErrorObj)
            ' This list is sorted by short name, unlike the two ByShiftType lists below, which
            ' keep id order.
            FillList("SELECT ShiftId, ShiftShortName FROM Shifts WHERE ShiftType='Shift' ORDER BY ShiftShortName", ShiftList, ErrObj)
        End Sub

        ''' <summary>Shifts ("Shift") or shift calendars ("ShiftCalendar"), as id and short name.</summary>
        Public Shared Sub GetShiftNamesListByShiftType(ByVal ShiftType As String, ByRef ShiftList As ArrayList, ByRef ErrObj As ErrorObj)
            FillList("SELECT ShiftId, ShiftShortName FROM Shifts WHERE ShiftType=@p0 ORDER BY ShiftId", ShiftList, ErrObj, ShiftType)
        End Sub

        Public Shared Sub GetShiftNamesListByShiftTypewithoutWeeklyOff(ByVal ShiftType As String, ByRef ShiftList As ArrayList, ByRef ErrObj As ErrorObj)
            ' This is the same list as above but without the weekly off, shift 1.
            FillList("SELECT ShiftId, ShiftShortName FROM Shifts WHERE ShiftType=@p0 AND ShiftId<>1 ORDER BY ShiftId", ShiftList, ErrObj, ShiftType)
        End Sub

        ''' <summary>Adds the first two columns of each row to the list as RecordList items.</summary>
        Friend Shared Sub FillList(ByVal Sql As String, ByRef List As ArrayList, ByRef ErrObj As ErrorObj, ByVal ParamArray Args() As Object)
            Try
                ' Existing items are kept and new ones are appended, so filling the same list
                ' twice repeats every row.
                If List Is Nothing Then List = New ArrayList
                ' Args fill @p0, @p1 and so on in order, as the callers' SQL expects. Column 0
                ' must convert to Integer and column 1 to String. A row that fails stops the loop,
                ' and the items added so far stay in List.
                For Each Row As DataRow In DatabaseConnection.GetDataTable(Sql, Args).Rows
                    List.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
