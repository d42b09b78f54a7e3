Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The access time zones.</summary>
    Public Class TimeZoneManagement

        Public Shared Sub AddTimeZone(ByVal TimeZone As TimeZone, ByRef ErrObj As ErrorObj)
            Try
                ' InsertEntity writes the TimeZones row, with TimeZoneId named as its key column.
                DatabaseConnection.InsertEntity("TimeZones", TimeZone, "TimeZoneId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateTimeZone(ByVal TimeZone As TimeZone, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("TimeZones", TimeZone, "TimeZoneId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteTimeZone(ByVal TimeZoneId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Only the TimeZones row is touched; an unknown id deletes nothing and sets no
                ' message.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM TimeZones WHERE TimeZoneId=@p0", TimeZoneId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetTimeZoneDetailsById(ByRef TimeZone As TimeZone, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM TimeZones WHERE TimeZoneId=@p0", TimeZone.TimeZoneId)
                ' An unknown id sets the message and leaves TimeZone as it was; otherwise
                ' FillEntity copies the row's columns into it.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Time zone not found." Else DatabaseConnection.FillEntity(TimeZone, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetTimeZones(ByRef TimeZoneView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' TimeZoneId is returned a second time as Id, and two columns a second time under
                ' their full day names. The result is the table's DefaultView, in id order.
                TimeZoneView = DatabaseConnection.GetDataTable("SELECT TimeZoneId AS Id, *, WeddayTiming AS WednesdayTiming, SatdayTiming AS SaturdayTiming FROM TimeZones ORDER BY TimeZoneId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The time zones (Id, Name) after a first entry "None" with Id 0.</summary>
        Public Shared Sub GetTimeZoneList(ByRef TimeZoneList As ArrayList, ByRef ErrObj As ErrorObj)
            ' TimeZoneList must already exist: this Add sits outside any Try, so a Nothing list
            ' throws to the caller. 'None' with Id 0 always comes first, followed by the stored
            ' zones.
            TimeZoneList.Add(New RecordList With {.Id = 0, .Name = "None"})
            GetTimeZoneListWithoutNoneValue(TimeZoneList, ErrObj)
        End Sub

        Public Shared Sub GetTimeZoneListWithoutNoneValue(ByRef TimeZoneList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Rows are appended to the list as it stands, in id order. A DBNull name fails the
                ' CStr and ends the loop, with the earlier items kept.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT TimeZoneId, TimeZoneName FROM TimeZones ORDER BY TimeZoneId").Rows
                    TimeZoneList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
