Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The monthly repayments of the loans.</summary>
    Public Class LoanRepaymentManagement

        ''' <summary>The repayments of a loan, month by month; RepaymentMonth loads as text, as the
        ''' loan form shows the month's name in its place.</summary>
        Public Shared Sub GetLoanRepaymentsByLoanId(ByVal LoanId As Integer, ByRef List As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' Sorting is done here in SQL while RepaymentMonth is still numeric, so month 10
                ' comes after 9.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM LoanRepayments WHERE LoanId=@p0 ORDER BY RepaymentYear, RepaymentMonth", LoanId)
                ' Clone copies the columns without the rows. A column's DataType can be changed
                ' only while its table has no data, so the month column is retyped before any row
                ' is imported.
                Dim Result As DataTable = Table.Clone()
                Result.Columns("RepaymentMonth").DataType = GetType(String)
                For Each Row As DataRow In Table.Rows
                    ' ImportRow converts each month value to text in the retyped column; for
                    ' example, 3 becomes "3".
                    Result.ImportRow(Row)
                Next
                ' The view has no sort of its own. Sorting it on RepaymentMonth would compare text
                ' and put "10" before "2".
                List = New DataView(Result)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Repayments with their loan's employee and type, filtered by the expression.</summary>
        Public Shared Sub GetLoanRepaymentsWithFilterExpression(ByRef List As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' Each repayment carries its loan's employee, type and salary-advance flag, so the
                ' expression can filter on them. Repayments whose loan is missing are dropped by
                ' the inner join.
                List = New DataView(DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable("SELECT r.*, l.EmployeeId, l.LoanType, l.IsSalaryAdvance FROM LoanRepayments r JOIN Loans l ON l.LoanId = r.LoanId"), FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLoanRepaymentDetailsById(ByRef Repayment As LoanRepayment, ByRef ErrObj As ErrorObj)
            ' Loads the repayment through the shared Fill helper, keyed on LoanRepaymentId.
            SalaryStructureManagement.Fill(Repayment, "LoanRepayments", "LoanRepaymentId", Repayment.LoanRepaymentId, ErrObj)
        End Sub

        Public Shared Sub AddLoanRepayment(ByRef Repayment As LoanRepayment, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("LoanRepayments", Repayment, "LoanRepaymentId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateLoanRepayment(ByRef Repayment As LoanRepayment, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("LoanRepayments", Repayment, "LoanRepaymentId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteLoanRepayment(ByVal LoanRepaymentId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Deletes only the one repayment; the loan is not touched.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM LoanRepayments WHERE LoanRepaymentId=@p0", LoanRepaymentId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
