Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The holidays the access controllers keep.</summary>
    Public Class ControllerHolidayManagement

        Public Shared Sub AddControllerHoliday(ByVal Holiday As ControllerHoliday, ByRef ErrObj As ErrorObj)
            Try
                ' The holiday's properties are mapped to ControllerHolidays by InsertEntity, with
                ' HolidayId named as the key column.
                DatabaseConnection.InsertEntity("ControllerHolidays", Holiday, "HolidayId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateControllerHoliday(ByVal Holiday As ControllerHoliday, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("ControllerHolidays", Holiday, "HolidayId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteControllerHoliday(ByVal HolidayId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Only the ControllerHolidays row is removed here.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ControllerHolidays WHERE HolidayId=@p0", HolidayId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetControllerHolidays(ByRef HolidayView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' HolidayId is repeated as Id. HolidayType is built with SQL "||" concatenation,
                ' so type 2 gives "Holiday Type 2". A null type id gives a null HolidayType. Rows
                ' come ordered by date.
                HolidayView = DatabaseConnection.GetDataTable("SELECT HolidayId AS Id, *, 'Holiday Type ' || HolidayTypeId AS HolidayType FROM ControllerHolidays ORDER BY HolidayDate").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' The caller sets HolidayId, and the same object is filled in place. When no row matches,
        ''' the object keeps its values and only the message is set.
        ''' </summary>
        Public Shared Sub GetControllerHolidayDetailsById(ByRef Holiday As ControllerHoliday, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT *, 'Holiday Type ' || HolidayTypeId AS HolidayType FROM ControllerHolidays WHERE HolidayId=@p0", Holiday.HolidayId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Holiday not found." Else DatabaseConnection.FillEntity(Holiday, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
