Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Monthly payslips of the employees with their extra earning and deduction lines,
    ''' and their frozen state.</summary>
    Public Class PayslipManagement

        Public Shared Sub GetPayslipListwithFilterExpression(ByRef List As DataView, ByVal FilterExpression As String, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                ' Payslips are joined to their employees' columns through the query parts
                ' SalaryStructureManagement shares; FilterRows receives the query with the filter
                ' expression and the company id list.
                List = New DataView(SalaryStructureManagement.FilterRows("SELECT " & SalaryStructureManagement.EmployeeColumns & " FROM PaySlips x" & SalaryStructureManagement.EmployeeJoin, FilterExpression, CompanyIdList))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetPayslipDetailsById(ByRef Payslip As PaySlip, ByRef ErrObj As ErrorObj)
            ' Fill loads the row whose PaySlipRecordId the caller set on Payslip before the call.
            SalaryStructureManagement.Fill(Payslip, "PaySlips", "PaySlipRecordId", Payslip.PaySlipRecordId, ErrObj)
            ' Only after a successful load is the date rewritten as yyyy-MM-dd text, dropping any
            ' time part, and the employee text added.
            If ErrObj.Message = "" Then
                Payslip.PaySlipDate = CDate(Payslip.PaySlipDate).ToString("yyyy-MM-dd")
                Payslip.Employee = SalaryStructureManagement.EmployeeText(Payslip.EmployeeId)
            End If
        End Sub

        ''' <summary>
        ''' Like the other methods here, a failure only sets ErrObj.Message and the exception is not
        ''' rethrown, so callers must check the message.
        ''' </summary>
        Public Shared Sub AddPayslip(ByRef Payslip As PaySlip, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("PaySlips", Payslip, "PaySlipRecordId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdatePayslip(ByRef Payslip As PaySlip, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("PaySlips", Payslip, "PaySlipRecordId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a payslip with its earning and deduction lines.</summary>
        Public Shared Sub DeletePayslip(ByVal PaySlipRecordId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The earning and deduction lines go before the payslip, so no line is left
                ' pointing at a missing payslip; the three deletes are separate calls, so if a
                ' later one fails the earlier ones stay done.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM PaySlipEarnings WHERE PaySlipRecordId=@p0", PaySlipRecordId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM PaySlipDeductions WHERE PaySlipRecordId=@p0", PaySlipRecordId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM PaySlips WHERE PaySlipRecordId=@p0", PaySlipRecordId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Freezes (True) or unfreezes the payslips of a comma list of ids, "12,15,20".</summary>
        Public Shared Sub UpdatePayslipStatus(ByVal IsFreezed As Boolean, ByVal PaySlipRecordIds As String, ByRef ErrObj As ErrorObj)
            Try
                ' Blank pieces are skipped, so "12,,15," updates 12 and 15; a piece that is not a
                ' number makes CInt throw, leaving the ids before it already updated.
                For Each Id As String In PaySlipRecordIds.Split(","c)
                    ' Each id gets its own UPDATE; an id with no payslip changes nothing.
                    If Id.Trim() <> "" Then DatabaseConnection.ExecuteNonQuery("UPDATE PaySlips SET IsFreezed=@p0 WHERE PaySlipRecordId=@p1", IsFreezed, CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetPaySlipEarningListByPaySlipId(ByRef List As DataView, ByVal PaySlipRecordId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Reads all earning lines of one payslip; the deduction lines are read the same
                ' way from PaySlipDeductions.
                List = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM PaySlipEarnings WHERE PaySlipRecordId=@p0", PaySlipRecordId))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetPaySlipDeductableListByPaySlipId(ByRef List As DataView, ByVal PaySlipRecordId As Integer, ByRef ErrObj As ErrorObj)
            Try
                List = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM PaySlipDeductions WHERE PaySlipRecordId=@p0", PaySlipRecordId))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetPaySlipEarningDetailsById(ByRef Earning As EarningDetails, ByRef ErrObj As ErrorObj)
            ' Loads the earning line whose PaySlipEarningId is set on Earning; Fill reports
            ' failures through ErrObj, which is why no Try is needed here.
            SalaryStructureManagement.Fill(Earning, "PaySlipEarnings", "PaySlipEarningId", Earning.PaySlipEarningId, ErrObj)
        End Sub

        Public Shared Sub GetPayslipDeductableDetailsById(ByRef Deduction As DeductableDetails, ByRef ErrObj As ErrorObj)
            ' The same for a deduction line, keyed by PaySlipDeductionId.
            SalaryStructureManagement.Fill(Deduction, "PaySlipDeductions", "PaySlipDeductionId", Deduction.PaySlipDeductionId, ErrObj)
        End Sub

        Public Shared Sub AddPaySlipEarning(ByRef Earning As EarningDetails, ByRef ErrObj As ErrorObj)
            Try
                ' The earning and deduction line methods mirror the payslip ones, keyed by
                ' PaySlipEarningId and PaySlipDeductionId.
                DatabaseConnection.InsertEntity("PaySlipEarnings", Earning, "PaySlipEarningId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdatePaySlipEarnings(ByRef Earning As EarningDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("PaySlipEarnings", Earning, "PaySlipEarningId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeletePaySlipEarning(ByVal PaySlipEarningId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Removes this one earning line only; the payslip and its other lines stay.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM PaySlipEarnings WHERE PaySlipEarningId=@p0", PaySlipEarningId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddPaySlipDeductable(ByRef Deduction As DeductableDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("PaySlipDeductions", Deduction, "PaySlipDeductionId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdatePaySlipDeductable(ByRef Deduction As DeductableDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("PaySlipDeductions", Deduction, "PaySlipDeductionId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeletePaySlipDeductable(ByVal PaySlipDeductionId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Removes this one deduction line only.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM PaySlipDeductions WHERE PaySlipDeductionId=@p0", PaySlipDeductionId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
