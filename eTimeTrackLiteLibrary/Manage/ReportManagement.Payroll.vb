Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>The payroll reports' data: payslips, loans and reimbursements with their employees.</summary>
    Partial Public Class ReportManagement

        ''' <summary>
        ''' The three public loaders differ only in the table and its date column, e.g. Loans sorted
        ''' on LoanDate.
        ''' </summary>
        Public Shared Sub GetEmployeePaySlipRecordInDatasset(ByRef Result As DataSet, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal SortOrder As String)
            PayrollRecords(Result, "PaySlips", "PaySlipDate", FilterExpression, SortOrder, ErrObj)
        End Sub

        Public Shared Sub GetEmployeeLoanRecordInDatasset(ByRef Result As DataSet, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal SortOrder As String)
            PayrollRecords(Result, "Loans", "LoanDate", FilterExpression, SortOrder, ErrObj)
        End Sub

        Public Shared Sub GetEmployeeReimbursementRecordInDatasset(ByRef Result As DataSet, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal SortOrder As String)
            PayrollRecords(Result, "Reimbursements", "ReimbursementDate", FilterExpression, SortOrder, ErrObj)
        End Sub

        ''' <summary>Puts the rows of a payroll table with their employee's columns, filtered and sorted
        ''' by date (" Asc" / " Desc"), as the first table of the data set.</summary>
        Private Shared Sub PayrollRecords(ByRef Result As DataSet, ByVal TableName As String, ByVal DateColumn As String, ByVal FilterExpression As String, ByVal SortOrder As String, ByRef ErrObj As ErrorObj)
            Try
                ' An existing data set is reused but emptied, so the filtered table is always its
                ' only table, Tables(0).
                If Result Is Nothing Then Result = New DataSet
                Result.Tables.Clear()
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT " & SalaryStructureManagement.EmployeeColumns & " FROM " & TableName & " x" & SalaryStructureManagement.EmployeeJoin)
                ' SortOrder is appended as is, so it carries its leading space: " Desc" gives
                ' "PaySlipDate Desc", and an empty one leaves just the column name.
                Result.Tables.Add(DatabaseConnection.FilterTable(Table, FilterExpression, DateColumn & If(String.IsNullOrEmpty(SortOrder), "", SortOrder)))
            Catch ex As Exception
                ErrObj.Message = ex.Message
                ' After a failure an empty table is added if none is there, so report code that
                ' reads Tables(0) still finds one.
                If Result.Tables.Count = 0 Then Result.Tables.Add(New DataTable)
            End Try
        End Sub

    End Class
End Namespace
