Imports System.Text.RegularExpressions
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Access cards and their rights on the terminals (AccessCardDevices): the dates, the
    ''' daily hours and the terminal's time zone (1 to 50) that holds them.</summary>
    Public Class AccessCardManagement

        ''' <summary>
        ''' The inner join keeps only rights whose card still exists. The left join keeps a right
        ''' whose terminal row is gone, with its device columns empty.
        ''' </summary>
        Private Const AccessCardDevicesSql As String = "SELECT ad.*, c.AccessCardNumber, c.AccessCardName, d.* FROM AccessCardDevices ad " &
            "JOIN AccessCards c ON c.AccessCardId = ad.AccessCardId LEFT JOIN Devices d ON d.DeviceId = ad.DeviceId"

        ''' <summary>A filter "#date# not between FromDate and Todate" as a DataColumn expression.</summary>
        Private Shared Function BetweenFilter(ByVal FilterExpression As String) As String
            ' DataView filters have no BETWEEN, so each "#d# between A and B" becomes "(#d# >= A
            ' AND #d# <= B)". With "not" it becomes "not (#d# >= A AND #d# <= B)". Only bounds
            ' that are single words are rewritten. A Nothing filter becomes "", which FilterTable
            ' treats as no filter.
            Return Regex.Replace(If(FilterExpression, ""), "(#[^#]+#)\s+(not\s+)?between\s+(\w+)\s+and\s+(\w+)", "$2($1 >= $3 AND $1 <= $4)", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>
        ''' Rows are appended to the caller's List, which must already exist. It is not cleared, and
        ''' on an error the cards read so far stay in it.
        ''' </summary>
        Public Shared Sub GetAccessCardList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT AccessCardId, AccessCardNumber FROM AccessCards ORDER BY AccessCardNumber").Rows
                    List.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetAccessCardDetailsWithFilterExperession(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' All cards are loaded and the filter is applied in memory, so FilterExpression
                ' uses DataColumn expression syntax. An invalid expression leaves View as it was
                ' and sets ErrObj.Message.
                View = New DataView(DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable("SELECT * FROM AccessCards ORDER BY AccessCardNumber"), FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetAccessCardDetailsById(ByRef Card As AccessCard, ByRef ErrObj As ErrorObj)
            Try
                ' Card.AccessCardId must be set by the caller. When no row matches, the other
                ' properties keep their values.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM AccessCards WHERE AccessCardId=@p0", Card.AccessCardId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Access card not found."
                Else
                    DatabaseConnection.FillEntity(Card, Table.Rows(0))
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddAccessCard(ByRef Card As AccessCard, ByRef ErrObj As ErrorObj)
            Try
                ' InsertEntity writes the new id back into Card.AccessCardId.
                DatabaseConnection.InsertEntity("AccessCards", Card, "AccessCardId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateAccessCard(ByRef Card As AccessCard, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("AccessCards", Card, "AccessCardId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteAccessCard(ByVal AccessCardId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The card's rights go first, so no AccessCardDevices row is left pointing at the
                ' removed card. The two deletes run on separate connections, not in one
                ' transaction.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessCardDevices WHERE AccessCardId=@p0", AccessCardId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessCards WHERE AccessCardId=@p0", AccessCardId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Gives a card its rights on a terminal, in the terminal's time zone Index.</summary>
        Public Shared Sub AssignAccessCardToDevice(ByVal AccessCardId As Integer, ByVal DeviceId As Integer, ByVal FromDate As String, ByVal ToDate As String, ByVal BeginTime As String, ByVal EndTime As String, ByVal Index As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Deleting this card's row for this terminal first keeps at most one right per
                ' card and terminal, so assigning again replaces it.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessCardDevices WHERE AccessCardId=@p0 AND DeviceId=@p1", AccessCardId, DeviceId)
                ' FromDate and ToDate arrive as strings and are parsed by CDate here. A string it
                ' cannot parse throws and is reported through ErrObj.Message.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO AccessCardDevices (AccessCardId, DeviceId, FromDate, ToDate, BeginTime, EndTime, TimeZoneIndex) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)",
                    AccessCardId, DeviceId, CDate(FromDate), CDate(ToDate), BeginTime, EndTime, Index)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The time zones of a terminal that cards already hold.</summary>
        Public Shared Sub GetTimeZoneIndexesByDeviceId(ByVal DeviceId As Integer, ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Each right row adds one entry, so an index held by several cards on this
                ' terminal appears several times.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT TimeZoneIndex FROM AccessCardDevices WHERE DeviceId=@p0", DeviceId).Rows
                    List.Add(CInt(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetAccessCardDevicesByAccessCardId(ByRef View As DataView, ByVal AccessCardId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Returns the raw rights rows without card or terminal details, unlike
                ' GetAccessCardDevicesWithFilterExperession.
                View = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM AccessCardDevices WHERE AccessCardId=@p0", AccessCardId))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The rights of the cards with their card's number and name and their terminal's details.</summary>
        Public Shared Function GetAccessCardDevicesWithFilterExperession(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj) As Integer
            Try
                ' The filter passes through BetweenFilter before FilterTable applies it, so
                ' "between" conditions can be used in it.
                View = New DataView(DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable(AccessCardDevicesSql), BetweenFilter(FilterExpression)))
                ' On an error the Catch ends without a Return, so the function yields 0 and View
                ' keeps its earlier value.
                Return View.Count
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Function

        Public Shared Sub DeleteAssignAccessCard(ByVal AccessCardDeviceId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Removes one right by its own row id and leaves the card's other terminals
                ' untouched.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessCardDevices WHERE AccessCardDeviceId=@p0", AccessCardDeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
