Imports Xunit
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage

''' <summary>Payroll: formulas, pay details, salary structures, loans, reimbursements,
''' payslips and the payroll reports' data, through the library calls the payroll forms make.</summary>
<Collection("Database")>
Public Class PayrollTests

    ''' <summary>An employee of company 1, department 1, as the payroll lists join them.</summary>
    Private Shared Function AddEmployee(ByVal Code As String) As Integer
        Dim Columns As List(Of String) = DatabaseConnection.GetColumns("Employees")
        For Each Column As String In New String() {"EmployeeCode", "EmployeeName", "CompanyId", "DepartmentId"}
            If Not Columns.Contains(Column) Then DatabaseConnection.ExecuteNonQuery("ALTER TABLE Employees ADD COLUMN " & Column)
        Next
        DatabaseConnection.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS Departments (DepartmentId INTEGER PRIMARY KEY, DepartmentSName TEXT)")
        Return DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, CompanyId, DepartmentId) VALUES (@p0, @p1, 1, 1)", Code, "Name " & Code)
    End Function

    Private Shared Function Vars(ByVal ParamArray NameValues() As Object) As Hashtable
        Dim Table As New Hashtable
        For i As Integer = 0 To NameValues.Length - 1 Step 2
            Table.Add(NameValues(i), NameValues(i + 1))
        Next
        Return Table
    End Function

    <Fact>
    Public Sub FormulaIsSavedAndEvaluated()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            PayrollFormulaManagement.AddPayrollFormula(New PayrollFormula With {.FormulaName = "HRA", .FormulaValue = "B*4"}, Err)
            PayrollFormulaManagement.UpdatePayrollFormula(New PayrollFormula With {.FormulaName = "HRA", .FormulaValue = "B*40%"}, Err)
            Dim List As New DataView
            PayrollFormulaManagement.GetPayrollFormulaList(List, Err)
            Assert.Equal("", Err.Message)
            Assert.Equal("B*40%", List(0)("FormulaValue"))
            Assert.Equal(4000.0, PayrollFormulaManagement.EvaluateExpression(CStr(List(0)("FormulaValue")), Vars("B", "10000"), Err))
            PayrollFormulaManagement.DeletePayrollFormula("HRA", Err)
            PayrollFormulaManagement.GetPayrollFormulaList(List, Err)
            Assert.Equal(0, List.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FormulaFollowsPrecedenceBracketsAndFunctions()
        Dim Err As New ErrorObj
        Dim Values As Hashtable = Vars("B", 100, "D", 50, "H", 40, "C", 10)
        Assert.Equal(584.0, PayrollFormulaManagement.EvaluateExpression("[B+D]*2^2-H/4-Sqrt(36)", Values, Err))
        Assert.Equal(-54.0, PayrollFormulaManagement.EvaluateExpression("-{3!*C}+6", Values, Err))
        Assert.Equal(12.5, PayrollFormulaManagement.EvaluateExpression("12.5%B", Values, Err))
        Assert.Equal("", Err.Message)
    End Sub

    <Theory>
    <InlineData("B*(H+")>
    <InlineData("B*X")>
    <InlineData("B/(H-H)")>
    <InlineData("B**2")>
    <InlineData("")>
    Public Sub BadFormulaIsRefused(ByVal Formula As String)
        Dim Err As New ErrorObj
        Assert.Equal(0.0, PayrollFormulaManagement.EvaluateExpression(Formula, Vars("B", 100, "H", 40), Err))
        Assert.NotEqual("", Err.Message)
    End Sub

    <Fact>
    Public Sub PayDetailsAreSavedAndUpdated()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Id As Integer = AddEmployee("E1")
            Dim Details As New EmployeePayDetails With {.EmployeeId = Id}
            EmployeeManagement.GetEmployeePayDetailsByEmployeeId(Details, Err)
            Assert.Equal(0, Details.EmployeePayDetailId)
            Details.PaymentType = "Bank Transfer" : Details.BankName = "First Bank" : Details.BankAccountNumber = "123"
            EmployeeManagement.AddEmployeePayDetails(Details, Err)
            Details.PFNumber = "PF9"
            EmployeeManagement.UpdateEmployeePayDetailsByEmployeeId(Details, Err)
            Dim Loaded As New EmployeePayDetails With {.EmployeeId = Id}
            EmployeeManagement.GetEmployeePayDetailsByEmployeeId(Loaded, Err)
            Assert.Equal("", Err.Message)
            Assert.NotEqual(0, Loaded.EmployeePayDetailId)
            Assert.Equal("PF9", Loaded.PFNumber)
            Dim Banks As New ArrayList
            EmployeeManagement.GetBankNameList(Banks, Err)
            Assert.Equal(New Object() {"First Bank"}, Banks.ToArray())
            Dim List As New DataView
            EmployeeManagement.GetEmployeePayDetailsListwithFilterExpression(List, "PaymentType='Bank Transfer'", "1", Err)
            Assert.Equal("E1", List(0)("EmployeeCode"))
        End Using
    End Sub

    <Fact>
    Public Sub SalaryStructureHoldsAnEarningAndADeduction()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Id As Integer = AddEmployee("E1")
            Dim Structure1 As New SalaryStructure With {.EmployeeId = Id, .EffectiveDate = "2026-01-01", .Basic = "10000", .HRA = "4000", .LOPPerHour = "300", .IsPFFloating = True}
            SalaryStructureManagement.AddSalaryStructure(Structure1, Err)
            SalaryStructureManagement.AddSalaryEarning(New EarningDetails With {.SalaryStructureId = Structure1.SalaryStructureId, .EarningType = "Bonus", .Amount = "500", .IsTaxable = "-1"}, Err)
            SalaryStructureManagement.AddSalaryDeductable(New DeductableDetails With {.SalaryStructureId = Structure1.SalaryStructureId, .DeductionType = "Canteen", .Amount = "200"}, Err)
            Dim List As New DataView
            SalaryStructureManagement.GetSalaryStructureListwithFilterExpression(List, " EmployeeId=" & Id & " and EffectiveDate <= #2026-03-01# ", "1", Err)
            Assert.Equal("", Err.Message)
            Assert.Equal(1, List.Count)
            Assert.Equal(300.0, CDbl(List(0)("LOP")))
            Assert.True(CBool(List(0)("IsPFFloating")))
            Dim Earnings As New DataView, Deductions As New DataView
            SalaryStructureManagement.GetSalaryEarningListBySalaryStructureId(Earnings, Structure1.SalaryStructureId, Err)
            SalaryStructureManagement.GetSalaryDeductableListBySalaryStructureId(Deductions, Structure1.SalaryStructureId, Err)
            Assert.Equal(500.0, CDbl(Earnings(0)("Amount")))
            Assert.Equal(-1, CInt(Earnings(0)("IsTaxable")))
            Assert.Equal("Canteen", Deductions(0)("DeductionType"))
            Dim Types As New ArrayList
            SalaryStructureManagement.GetEarningType(Types, Err)
            Assert.Contains("Bonus", Types.ToArray())
            SalaryStructureManagement.DeleteSalaryStructure(Structure1.SalaryStructureId, Err)
            SalaryStructureManagement.GetSalaryEarningListBySalaryStructureId(Earnings, Structure1.SalaryStructureId, Err)
            Assert.Equal(0, Earnings.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ImportedStructureReplacesTheSameMonthAndRefusesAnUnknownCode()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Id As Integer = AddEmployee("E1")
            Assert.Equal("", SalaryStructureManagement.ImportEmployeeSalarySturuture(New SalaryStructure With {.Employee = "E1", .EffectiveDate = "2026-02-01", .Basic = "1000"}))
            Assert.Equal("", SalaryStructureManagement.ImportEmployeeSalarySturuture(New SalaryStructure With {.Employee = "E1", .EffectiveDate = "2026-02-01", .Basic = "2000"}))
            Assert.NotEqual("", SalaryStructureManagement.ImportEmployeeSalarySturuture(New SalaryStructure With {.Employee = "X9", .EffectiveDate = "2026-02-01"}))
            Dim List As New DataView
            SalaryStructureManagement.GetSalaryStructureListByEmployeeId(List, Id, Err)
            Assert.Equal(1, List.Count)
            Assert.Equal(2000.0, CDbl(List(0)("Basic")))
        End Using
    End Sub

    <Fact>
    Public Sub LoanRepaymentsAreSplitOverTheMonths()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Id As Integer = AddEmployee("E1")
            Dim Loan1 As New Loan With {.EmployeeId = Id, .LoanType = "Housing", .LoanDate = "2026-01-10", .LoanAmount = "3000", .TotalAmount = "3000"}
            LoanManagement.AddLoan(Loan1, Err)
            For Month As Integer = 1 To 3
                LoanRepaymentManagement.AddLoanRepayment(New LoanRepayment With {.LoanId = Loan1.LoanId, .RepaymentMonth = Month, .RepaymentYear = 2026, .TotalAmount = "1000", .IsAutoDeduct = True}, Err)
            Next
            Dim Month2 As New DataView
            LoanRepaymentManagement.GetLoanRepaymentsWithFilterExpression(Month2, "EmployeeId=" & Id & " and RepaymentMonth='2' and RepaymentYear= '2026'", Err)
            Assert.Equal("", Err.Message)
            Assert.Equal(1, Month2.Count)
            Assert.Equal("Housing", Month2(0)("LoanType"))
            Dim ByLoan As New DataView
            LoanRepaymentManagement.GetLoanRepaymentsByLoanId(Loan1.LoanId, ByLoan, Err)
            Assert.Equal(3, ByLoan.Count)
            ByLoan(0)("RepaymentMonth") = "Jan"
            Dim Loaded As New Loan With {.LoanId = Loan1.LoanId}
            LoanManagement.GetLoanDetailsById(Loaded, Err)
            Assert.Equal("E1:Name E1", Loaded.Employee)
            LoanManagement.DeleteLoan(Loan1.LoanId, Err)
            LoanRepaymentManagement.GetLoanRepaymentsByLoanId(Loan1.LoanId, ByLoan, Err)
            Assert.Equal(0, ByLoan.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ReimbursementIsApproved()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Id As Integer = AddEmployee("E1")
            Dim Claim As New Reimbursement With {.EmployeeId = Id, .ReimbursementDate = "2026-03-15", .ReimbursementReason = "Travel", .ReimbursementAmount = "750"}
            ReimbursementManagement.AddReimbursement(Claim, Err)
            Claim.IsApproved = True
            ReimbursementManagement.UpdateReimbursement(Claim, Err)
            Dim List As New DataView
            ReimbursementManagement.GetReimbursementList(List, "EmployeeId=" & Id & " and ReimbursementDate>= #2026-03-01# and ReimbursementDate < #2026-04-01#", "1", Err)
            Assert.Equal("", Err.Message)
            Assert.True(CBool(List(0)("IsApproved")))
            Assert.Equal(750.0, CDbl(List(0)("ReimbursementAmount")))
            ReimbursementManagement.GetReimbursementList(List, "ReimbursementDate >= #2026-04-01#", "1", Err)
            Assert.Equal(0, List.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PayslipOfTheMonthIsStoredFrozenAndReported()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Id As Integer = AddEmployee("E1")
            Dim Slip As New PaySlip With {.EmployeeId = Id, .PaySlipDate = "2026-03-01", .Basic = "10000", .HRA = "4000", .AbsentDays = "2", .LWOPDays = "1", .LOPPerDay = "300", .TotalLOP = "900", .OTHours = "01:30"}
            PayslipManagement.AddPayslip(Slip, Err)
            PayslipManagement.AddPaySlipEarning(New EarningDetails With {.PaySlipRecordId = Slip.PaySlipRecordId, .EarningType = "Travel", .Amount = "750"}, Err)
            PayslipManagement.AddPaySlipDeductable(New DeductableDetails With {.PaySlipRecordId = Slip.PaySlipRecordId, .DeductionType = "Housing", .Amount = "1000"}, Err)
            Dim List As New DataView
            PayslipManagement.GetPayslipListwithFilterExpression(List, " EmployeeId >0  and PayslipDate = #2026-03-01# ", "1", Err)
            Assert.Equal("", Err.Message)
            Assert.Equal(1, List.Count)
            Assert.Equal(900.0, CDbl(List(0)("TotalLOP")))
            Assert.False(CBool(List(0)("IsFreezed")))
            Dim Loaded As New PaySlip With {.PaySlipRecordId = Slip.PaySlipRecordId}
            PayslipManagement.GetPayslipDetailsById(Loaded, Err)
            Assert.Equal("2026-03-01", Loaded.PaySlipDate)
            Assert.Equal("01:30", Loaded.OTHours)

            PayslipManagement.UpdatePayslipStatus(True, CStr(Slip.PaySlipRecordId), Err)
            PayslipManagement.GetPayslipListwithFilterExpression(List, "IsFreezed = true", "1", Err)
            Assert.Equal(1, List.Count)

            Dim Report As New DataSet
            ReportManagement.GetEmployeePaySlipRecordInDatasset(Report, "EmployeeId >0 and PaySlipDate= #2026-03-01#", Err, " Asc")
            Assert.Equal(1, Report.Tables(0).Rows.Count)
            Assert.Equal("E1", Report.Tables(0).Rows(0)("EmployeeCode"))
            ReportManagement.GetEmployeePaySlipRecordInDatasset(Report, "EmployeeId >0 and PaySlipDate= #2026-04-01#", Err, " Asc")
            Assert.Equal(0, Report.Tables(0).Rows.Count)

            PayslipManagement.DeletePayslip(Slip.PaySlipRecordId, Err)
            Dim Lines As New DataView
            PayslipManagement.GetPaySlipEarningListByPaySlipId(Lines, Slip.PaySlipRecordId, Err)
            Assert.Equal(0, Lines.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LoanAndReimbursementReportsTakeTheirDateRange()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Id As Integer = AddEmployee("E1")
            LoanManagement.AddLoan(New Loan With {.EmployeeId = Id, .LoanDate = "2026-01-10", .TotalAmount = "3000"}, Err)
            LoanManagement.AddLoan(New Loan With {.EmployeeId = Id, .LoanDate = "2026-05-10", .TotalAmount = "900"}, Err)
            ReimbursementManagement.AddReimbursement(New Reimbursement With {.EmployeeId = Id, .ReimbursementDate = "2026-01-20", .ReimbursementAmount = "50"}, Err)
            Dim Report As New DataSet
            ReportManagement.GetEmployeeLoanRecordInDatasset(Report, "EmployeeId>0 and LoanDate>= #2026-01-01# and LoanDate <= #2026-01-31#", Err, " Asc")
            Assert.Equal(1, Report.Tables(0).Rows.Count)
            Assert.Equal(3000.0, CDbl(Report.Tables(0).Rows(0)("TotalAmount")))
            ReportManagement.GetEmployeeReimbursementRecordInDatasset(Report, "EmployeeId>0 and ReimbursementDate>= #2026-01-01# and ReimbursementDate <= #2026-01-31#", Err, " Asc")
            Assert.Equal(1, Report.Tables(0).Rows.Count)
            Assert.Equal("", Err.Message)
        End Using
    End Sub

    ' ---- Through the payroll program's own forms (ePayTrack) ----

    Private Shared ReadOnly Month1 As New Date(Now.Year, Now.Month, 1)

    ''' <summary>A working employee who joined long ago, the logged-in user of company 1, and for this month: a
    ''' structure (basic 10000, HRA 4000, PF 1200, LOP 300 a day fixed, a 500 bonus and a 200 canteen deduction),
    ''' a 1000 auto loan repayment and an absence on the 1st.</summary>
    Private Shared Function AddPayrollMonth() As Integer
        ePayTrack.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .AccessInvisible = True}
        Dim Id As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, Status, DOJ, DOR) VALUES ('E1', 'Name E1', 'Working', @p0, @p1)", New Date(2000, 1, 1), New Date(3000, 1, 1))
        Dim Err As New ErrorObj
        MasterSettingsManagement.GetMasterSettingsDetails(ePayTrack.Main.ObjMasterSettings, Err)
        Dim Structure1 As New SalaryStructure With {.EmployeeId = Id, .EffectiveDate = "2000-01-01", .Basic = "10000", .HRA = "4000", .PF = "1200", .LOPPerHour = "300", .IsLOPFixed = True}
        SalaryStructureManagement.AddSalaryStructure(Structure1, Err)
        SalaryStructureManagement.AddSalaryEarning(New EarningDetails With {.SalaryStructureId = Structure1.SalaryStructureId, .EarningType = "Bonus", .Amount = "500"}, Err)
        SalaryStructureManagement.AddSalaryDeductable(New DeductableDetails With {.SalaryStructureId = Structure1.SalaryStructureId, .DeductionType = "Canteen", .Amount = "200"}, Err)
        Dim Loan1 As New Loan With {.EmployeeId = Id, .LoanType = "Housing", .LoanDate = "2000-01-01", .TotalAmount = "3000"}
        LoanManagement.AddLoan(Loan1, Err)
        LoanRepaymentManagement.AddLoanRepayment(New LoanRepayment With {.LoanId = Loan1.LoanId, .RepaymentMonth = Month1.Month, .RepaymentYear = Month1.Year, .TotalAmount = "1000", .IsAutoDeduct = True}, Err)
        DatabaseConnection.ExecuteNonQuery("INSERT INTO AttendanceLogs (AttendanceDate, EmployeeId, Absent) VALUES (@p0, @p1, 1)", Month1, Id)
        Assert.Equal("", Err.Message)
        Return Id
    End Function

    Private Shared Function OpenPayslips(ByVal Driver As FormDriver) As ePayTrack.frmEmployeePayslip
        Dim Form As New ePayTrack.frmEmployeePayslip
        Driver.Run(Form, Sub() Form.Show())
        Return Form
    End Function

    Private Shared Function Slip(ByVal Form As ePayTrack.frmEmployeePayslip) As DataRowView
        Return CType(Form.dg_EmployeePayslip.DataSource, DataView)(0)
    End Function

    <Fact>
    Public Sub MonthsPayslipIsMadeFromStructureAttendanceAndLoan()
        Using Db As New TestDatabase
            AddPayrollMonth()
            Dim Driver As New FormDriver
            Dim Form As ePayTrack.frmEmployeePayslip = OpenPayslips(Driver)
            Assert.Empty(Driver.Shown)
            Assert.Equal(300.0, CDbl(Slip(Form)("TotalLOP")))
            Assert.Equal(14500.0, CDbl(Slip(Form)("TotalEarning")))
            Assert.Equal(2700.0, CDbl(Slip(Form)("TotalDeduction")))
            Assert.Equal(11800.0, CDbl(Slip(Form)("NetSalary")))
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM PaySlipDeductions WHERE DeductionType='Housing' AND Amount=1000"))
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrozenPayslipIsNotRecalculated()
        Using Db As New TestDatabase
            Dim Id As Integer = AddPayrollMonth()
            Dim Driver As New FormDriver
            Dim Form As ePayTrack.frmEmployeePayslip = OpenPayslips(Driver)
            Form.chk_CheckAll.Checked = True
            Driver.Click(Form, "FreezedToolStripMenuItem_Click")
            Assert.True(CBool(DatabaseConnection.ExecuteScalar("SELECT IsFreezed FROM PaySlips")))
            DatabaseConnection.ExecuteNonQuery("UPDATE AttendanceLogs SET Absent=2 WHERE EmployeeId=@p0", Id)
            Form.chk_CheckAll.Checked = True
            Driver.Click(Form, "btn_recalculate_Click")
            Assert.Equal(300.0, CDbl(DatabaseConnection.ExecuteScalar("SELECT TotalLOP FROM PaySlips")))
            Form.chk_CheckAll.Checked = True
            Driver.Click(Form, "UnFreezedToolStripMenuItem_Click")
            Form.chk_CheckAll.Checked = True
            Driver.Click(Form, "btn_recalculate_Click")
            Assert.Equal(600.0, CDbl(DatabaseConnection.ExecuteScalar("SELECT TotalLOP FROM PaySlips")))
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM PaySlips"))
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AutoRepaymentIsSplitOverTheMonthsAndRefusesAReversedRange()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Loan1 As New Loan With {.EmployeeId = 1, .LoanDate = "2025-01-01", .TotalAmount = "1000"}
            LoanManagement.AddLoan(Loan1, Err)
            Dim Driver As New FormDriver
            Dim Form As New ePayTrack.frmAutoRepaymentEntry
            Form.objLoanRepayment.LoanId = Loan1.LoanId
            Driver.Run(Form, Sub() Form.Show())
            Form.drp_year.SelectedValue = 2025 : Form.drp_Month.SelectedValue = 11
            Form.drp_endYear.SelectedValue = 2026 : Form.drp_EndMonth.SelectedValue = 1
            Form.txt_TotalAmount.Text = "1000"
            Driver.Click(Form, "btn_addRepayment_Click")
            Assert.Equal({"Success|Loan Repayment Added Successfully."}, Driver.Shown)
            Dim Repayments As DataTable = DatabaseConnection.GetDataTable("SELECT RepaymentMonth, RepaymentYear, TotalAmount, IsAutoDeduct FROM LoanRepayments ORDER BY LoanRepaymentId")
            Assert.Equal({"11/2025/333/1", "12/2025/333/1", "1/2026/334/1"}, Repayments.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "/" & r(1) & "/" & CDbl(r(2)) & "/" & r(3)).ToArray())

            Dim Reversed As New ePayTrack.frmAutoRepaymentEntry
            Driver.Run(Reversed, Sub() Reversed.Show())
            Reversed.drp_year.SelectedValue = 2026 : Reversed.drp_endYear.SelectedValue = 2025
            Reversed.txt_TotalAmount.Text = "1000"
            Driver.Click(Reversed, "btn_addRepayment_Click")
            Assert.Equal("Error|End month must not be before begin month.", Driver.Shown.Last())
            Reversed.Close()
        End Using
    End Sub

    <Theory>
    <InlineData("Generate Payslip", "PayslipDetails", "NetSalaryInWords", "Eleven Thousand Eight Hundred Only")>
    <InlineData("Generate Paysheet", "PayslipDetails", "NetSalaryInWords", "Eleven Thousand Eight Hundred Only")>
    <InlineData("Generate Payslip With Attendance Details", "PayslipDetails", "LOPDays", "1")>
    <InlineData("Monthly PF Report", "PayslipDetails", "EmployeeCode", "E1")>
    <InlineData("Loan Details Report", "LoanDetails", "LoanType", "Housing")>
    Public Sub ReportViewerFillsPayrollDetails(ByVal ReportName As String, ByVal Table As String, ByVal Column As String, ByVal Value As String)
        Using Db As New TestDatabase
            AddPayrollMonth()
            Dim Driver As New FormDriver
            OpenPayslips(Driver).Close()
            Dim Employees As New ArrayList, Err As New ErrorObj
            EmployeeManagement.GetEmployeeDetailsInArraylist("1", True, " EmployeeId>0 ", Employees, Err, Nothing)
            Dim Viewer As New ePayTrack.frmPayrollReportViewer With {.ReportName = ReportName, .FilterExpression = " EmployeeId>0 ", .objEmployeeList = Employees,
                .FromDate = If(Table = "LoanDetails", "2000-01-01", Month1.ToString("yyyy-MM-dd")), .ToDate = Month1.AddMonths(1).AddDays(-1).ToString("yyyy-MM-dd")}
            Driver.Run(Viewer, Sub() Viewer.Show())
            Assert.Empty(Driver.Shown)
            Assert.EndsWith(".rdlc", Viewer.rptViewer.LocalReport.ReportPath)
            Dim Source As Microsoft.Reporting.WinForms.ReportDataSource = Viewer.rptViewer.LocalReport.DataSources.Cast(Of Microsoft.Reporting.WinForms.ReportDataSource)().First(Function(d) d.Name = "PayrollDetails_" & Table)
            Assert.Equal(Value, CStr(CType(Source.Value, DataTable).Rows(0)(Column)))
            Viewer.Close()
        End Using
    End Sub

End Class
