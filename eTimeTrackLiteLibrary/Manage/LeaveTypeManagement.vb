Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Leave types: yearly limits and how a leave day is counted.</summary>
    Public Class LeaveTypeManagement

        Public Shared Sub AddLeaveType(ByRef LeaveType As LeaveType, ByRef ErrObj As ErrorObj)
            Try
                ' CheckName guards the short name. The row is inserted only when no other type
                ' uses that short name.
                If CheckName(LeaveType, ErrObj) Then DatabaseConnection.InsertEntity("LeaveTypes", LeaveType, "LeaveTypeId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateLeaveType(ByRef LeaveType As LeaveType, ByRef ErrObj As ErrorObj)
            Try
                If CheckName(LeaveType, ErrObj) Then DatabaseConnection.UpdateEntity("LeaveTypes", LeaveType, "LeaveTypeId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Function CheckName(ByVal LeaveType As LeaveType, ByRef ErrObj As ErrorObj) As Boolean
            ' LeaveTypeId<>@p1 lets an update keep its own name. Only the short name must be
            ' unique, so full names may repeat.
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM LeaveTypes WHERE LeaveTypeSName=@p0 AND LeaveTypeId<>@p1", LeaveType.LeaveTypeSName, LeaveType.LeaveTypeId)) > 0 Then ErrObj.Message = "Short Name '" & LeaveType.LeaveTypeSName & "' already exists."
            ' The result is read from ErrObj.Message. A message that was already set before the
            ' call also blocks the save.
            Return ErrObj.Message = ""
        End Function

        Public Shared Sub DeleteLeaveType(ByVal LeaveTypeId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' A type that has any leave entry, of any date, is refused, so the existing
                ' entries keep their type.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM LeaveEntries WHERE LeaveTypeId=@p0", LeaveTypeId)) > 0 Then
                    ErrObj.Message = "Leaves of this type are entered: it cannot be deleted."
                    Exit Sub
                End If
                ' The EmployeeLeaves rows of the type are removed before the type itself, so none
                ' of them keeps a LeaveTypeId that no longer exists.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeLeaves WHERE LeaveTypeId=@p0", LeaveTypeId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM LeaveTypes WHERE LeaveTypeId=@p0", LeaveTypeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLeaveTypeDetails(ByRef LeaveTypeView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The aliases repeat LeaveTypeFName as LeaveTypeName and CarryforwardLimit as
                ' CarryForwardLimit, so code bound to either name finds a column.
                LeaveTypeView = New DataView(DatabaseConnection.GetDataTable("SELECT *, LeaveTypeFName AS LeaveTypeName, CarryforwardLimit AS CarryForwardLimit FROM LeaveTypes ORDER BY LeaveTypeId"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLeaveTypeDetailsById(ByRef LeaveType As LeaveType, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM LeaveTypes WHERE LeaveTypeId=@p0", LeaveType.LeaveTypeId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Leave type not found." Else DatabaseConnection.FillEntity(LeaveType, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLeaveTypeNamesList(ByRef LeaveTypeList As ArrayList, ByRef ErrObj As ErrorObj)
            ' Passes a query of ids and short names, in id order, to ShiftManagement.FillList.
            ShiftManagement.FillList("SELECT LeaveTypeId, LeaveTypeSName FROM LeaveTypes ORDER BY LeaveTypeId", LeaveTypeList, ErrObj)
        End Sub

        ''' <summary>Sets LeaveTypeId from LeaveTypeSName (0 when there is no such type).</summary>
        Public Shared Sub getLeaveTypeIdbyLeaveTypeSName(ByRef LeaveType As LeaveType, ByRef ErrObj As ErrorObj)
            Try
                ' ExecuteScalar gives Nothing when no row matches. The id is then set to 0 and a
                ' message is reported, so callers can test either one.
                Dim Id As Object = DatabaseConnection.ExecuteScalar("SELECT LeaveTypeId FROM LeaveTypes WHERE LeaveTypeSName=@p0", LeaveType.LeaveTypeSName)
                LeaveType.LeaveTypeId = If(Id Is Nothing, 0, CInt(Id))
                If Id Is Nothing Then ErrObj.Message = "Leave type '" & LeaveType.LeaveTypeSName & "' not found."
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
