Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>Employees: their records, lists, codes in the devices and other details.</summary>
    Public Class EmployeeManagement

        ''' <summary>How many employees and devices are stored, for the licence limits.</summary>
        Public Shared Sub GetEmployeeAndDeviceCount(ByRef EmployeeCount As Integer, ByRef DeviceCount As Integer, ByRef ErrObj As ErrorObj)
            Try
                EmployeeCount = CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees"))
                DeviceCount = CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Devices"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ' == Payroll (issue 9): pay details and bank names

        ''' <summary>The employees with their pay details (empty where none are stored yet).</summary>
        Public Shared Sub GetEmployeePayDetailsListwithFilterExpression(ByRef List As DataView, ByVal FilterExpression As String, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                List = New DataView(SalaryStructureManagement.FilterRows("SELECT e.*, c.CompanySName, c.CompanyFName, d.DepartmentSName, p.EmployeePayDetailId, p.PaymentType, p.BankName, p.BankAccountNumber, p.ISCECode, p.PANCardNumber, p.PFNumber, p.PFScheme, p.ESICNumber FROM Employees e LEFT JOIN EmployeePayDetails p ON p.EmployeeId = e.EmployeeId LEFT JOIN Companies c ON c.CompanyId = e.CompanyId LEFT JOIN Departments d ON d.DepartmentId = e.DepartmentId", FilterExpression, CompanyIdList))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Fills the pay details of PayDetails.EmployeeId; none stored leaves EmployeePayDetailId 0.</summary>
        Public Shared Sub GetEmployeePayDetailsByEmployeeId(ByRef PayDetails As Data.Master.EmployeePayDetails, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM EmployeePayDetails WHERE EmployeeId=@p0", PayDetails.EmployeeId)
                If Table.Rows.Count > 0 Then DatabaseConnection.FillEntity(PayDetails, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddEmployeePayDetails(ByRef PayDetails As Data.Master.EmployeePayDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("EmployeePayDetails", PayDetails, "EmployeePayDetailId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateEmployeePayDetailsByEmployeeId(ByRef PayDetails As Data.Master.EmployeePayDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE EmployeePayDetails SET PaymentType=@p0, BankName=@p1, BankAccountNumber=@p2, ISCECode=@p3, PANCardNumber=@p4, PFNumber=@p5, PFScheme=@p6, ESICNumber=@p7 WHERE EmployeeId=@p8", PayDetails.PaymentType, PayDetails.BankName, PayDetails.BankAccountNumber, PayDetails.ISCECode, PayDetails.PANCardNumber, PayDetails.PFNumber, PayDetails.PFScheme, PayDetails.ESICNumber, PayDetails.EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The bank names already used in pay details, for the drop-down.</summary>
        Public Shared Sub GetBankNameList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            SalaryStructureManagement.AddDistinct(List, "SELECT BankName FROM EmployeePayDetails", ErrObj)
        End Sub

    End Class
End Namespace
