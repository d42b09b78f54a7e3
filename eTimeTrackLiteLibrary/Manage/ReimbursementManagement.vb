Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Expenses the employees claim back, and their approval.</summary>
    Public Class ReimbursementManagement

        Public Shared Sub GetReimbursementList(ByRef List As DataView, ByVal FilterExpression As String, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                ' Reimbursements are joined to their employees' columns and ordered by date; the
                ' filter expression and company ids are then applied through FilterRows.
                List = New DataView(SalaryStructureManagement.FilterRows("SELECT " & SalaryStructureManagement.EmployeeColumns & " FROM Reimbursements x" & SalaryStructureManagement.EmployeeJoin & "ORDER BY x.ReimbursementDate", FilterExpression, CompanyIdList))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetReimbursementDetailsById(ByRef Reimbursement As Reimbursement, ByRef ErrObj As ErrorObj)
            ' Loads the row whose ReimbursementId the caller set; the employee text is added only
            ' when the load succeeded.
            SalaryStructureManagement.Fill(Reimbursement, "Reimbursements", "ReimbursementId", Reimbursement.ReimbursementId, ErrObj)
            If ErrObj.Message = "" Then Reimbursement.Employee = SalaryStructureManagement.EmployeeText(Reimbursement.EmployeeId)
        End Sub

        Public Shared Sub AddReimbursement(ByRef Reimbursement As Reimbursement, ByRef ErrObj As ErrorObj)
            Try
                ' A failure here, in the update or in the delete only sets ErrObj.Message.
                DatabaseConnection.InsertEntity("Reimbursements", Reimbursement, "ReimbursementId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateReimbursement(ByRef Reimbursement As Reimbursement, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("Reimbursements", Reimbursement, "ReimbursementId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteReimbursement(ByVal ReimbursementId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Deletes one reimbursement by id; an id with no row changes nothing.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Reimbursements WHERE ReimbursementId=@p0", ReimbursementId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The reasons already used, for the drop-down.</summary>
        Public Shared Sub GetReimbursementReasonList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            ' AddDistinct receives the caller's List and this query over every reimbursement's
            ' reason.
            SalaryStructureManagement.AddDistinct(List, "SELECT ReimbursementReason FROM Reimbursements", ErrObj)
        End Sub

    End Class
End Namespace
