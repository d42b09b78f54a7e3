Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Outdoor duty (SpecialType "OD") and special off ("SO") entries of employees.</summary>
    Public Class SpecialEntryManagement

        Public Shared Sub AddSpecialEntry(ByRef SpecialEntry As SpecialEntry, ByRef ErrObj As ErrorObj)
            Try
                ' One row is inserted per employee. The same SpecialEntry is reused and its
                ' EmployeeId overwritten on each pass, so afterwards it carries the last
                ' employee's id. An empty list inserts nothing and sets no message; a failure
                ' midway keeps the rows already inserted.
                For Each Id As Object In SpecialEntry.EmployeeList
                    SpecialEntry.EmployeeId = CInt(Id)
                    ' Both stamps are taken per row, so the rows of one call can differ slightly.
                    SpecialEntry.CreatedDate = Now
                    SpecialEntry.LastModifiedDate = Now
                    DatabaseConnection.InsertEntity("SpecialEntries", SpecialEntry, "SpecialEntryId")
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateSpecialEntryById(ByRef SpecialEntry As SpecialEntry, ByRef ErrObj As ErrorObj)
            Try
                ' Only the listed columns change: EmployeeId and the created stamp stay as they
                ' are, .Date cuts both dates to midnight, and LastModifiedDate is set to Now
                ' whatever the entry holds.
                DatabaseConnection.ExecuteNonQuery("UPDATE SpecialEntries SET SpecialType=@p0, FromDate=@p1, ToDate=@p2, BeginTime=@p3, EndTime=@p4, BeginTime2=@p5, EndTime2=@p6, Duration=@p7, Remarks=@p8, ApprovedBy=@p9, IsApproved=@p10, LastModifiedBy=@p11, LastModifiedDate=@p12 WHERE SpecialEntryId=@p13",
                    SpecialEntry.SpecialType, SpecialEntry.FromDate.Date, SpecialEntry.ToDate.Date, SpecialEntry.BeginTime, SpecialEntry.EndTime, SpecialEntry.BeginTime2, SpecialEntry.EndTime2, SpecialEntry.Duration, SpecialEntry.Remarks, SpecialEntry.ApprovedBy, SpecialEntry.IsApproved, SpecialEntry.LastModifiedBy, Now, SpecialEntry.SpecialEntryId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetSpecialEntryDetailsById(ByRef SpecialEntry As SpecialEntry, ByRef ErrObj As ErrorObj)
            Try
                ' Because of the LEFT JOIN, the entry still loads when its employee row is
                ' missing; EmployeeName is then DBNull.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT s.*, e.EmployeeName FROM SpecialEntries s LEFT JOIN Employees e ON e.EmployeeId=s.EmployeeId WHERE s.SpecialEntryId=@p0", SpecialEntry.SpecialEntryId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Entry not found." Else DatabaseConnection.FillEntity(SpecialEntry, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteSpecialEntryById(ByVal IdList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Each id is its own DELETE. An unknown id removes nothing, and an error stops the
                ' loop with the earlier deletes kept.
                For Each Id As Object In IdList
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM SpecialEntries WHERE SpecialEntryId=@p0", CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetSpecialEntryDetailsWithFilterExperession(ByRef SpecialEntryView As DataView, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal AscDesc As String = "")
            Try
                ' The whole join is read first. It is then handed to AttendenceManagement.Scope
                ' with the company ids, the invisible flag, the filter, and a sort made of SortBy
                ' on EmployeeCode followed by FromDate.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT v.*, s.* FROM SpecialEntries s JOIN (" & AttendenceManagement.EmployeeViewSql & ") v ON v.EmployeeId=s.EmployeeId")
                SpecialEntryView = New DataView(AttendenceManagement.Scope(Table, CompanyIdList, AccessInvisible, FilterExpression, AttendenceManagement.SortBy("EmployeeCode", AscDesc) & ", FromDate"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
