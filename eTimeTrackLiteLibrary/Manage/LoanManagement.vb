Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Loans and salary advances given to the employees.</summary>
    Public Class LoanManagement

        Public Shared Sub GetLoanListwithFilterExpression(ByRef List As DataView, ByVal FilterExpression As String, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                ' The employee columns and the join come from SalaryStructureManagement, and
                ' FilterRows applies the expression and the company list. The join text is placed
                ' directly before ORDER BY, so it must end in whitespace.
                List = New DataView(SalaryStructureManagement.FilterRows("SELECT " & SalaryStructureManagement.EmployeeColumns & " FROM Loans x" & SalaryStructureManagement.EmployeeJoin & "ORDER BY x.LoanDate", FilterExpression, CompanyIdList))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLoanDetailsById(ByRef Loan As Loan, ByRef ErrObj As ErrorObj)
            SalaryStructureManagement.Fill(Loan, "Loans", "LoanId", Loan.LoanId, ErrObj)
            ' The employee's display text is added only after a successful load, so on a failed or
            ' not-found load Employee is left as it was.
            If ErrObj.Message = "" Then Loan.Employee = SalaryStructureManagement.EmployeeText(Loan.EmployeeId)
        End Sub

        Public Shared Sub AddLoan(ByRef Loan As Loan, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("Loans", Loan, "LoanId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateLoan(ByRef Loan As Loan, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("Loans", Loan, "LoanId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a loan with its repayments.</summary>
        Public Shared Sub DeleteLoan(ByVal LoanId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Repayments are deleted first so none remain for a deleted LoanId.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM LoanRepayments WHERE LoanId=@p0", LoanId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Loans WHERE LoanId=@p0", LoanId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The loan types already used, for the drop-down.</summary>
        Public Shared Sub GetLoanTypeList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            ' The drop-down offers only the loan types already stored in Loans. AddDistinct puts
            ' them into List.
            SalaryStructureManagement.AddDistinct(List, "SELECT LoanType FROM Loans", ErrObj)
        End Sub

    End Class
End Namespace
