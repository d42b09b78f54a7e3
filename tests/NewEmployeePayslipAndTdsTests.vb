Imports System.IO
Imports Xunit
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage

''' <summary>Payslips of employees made in Employee Details and the import; TDS in the Yearly Summary.</summary>
<Collection("Database")>
Public Class NewEmployeePayslipAndTdsTests

    Private Shared ReadOnly Month1 As New Date(Now.Year, Now.Month, 1)

    Private Shared Function OpenPayslips(ByVal Driver As FormDriver) As ePayTrack.frmEmployeePayslip
        Dim Err As New ErrorObj
        ePayTrack.Main.objLoginUser = New User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .AccessInvisible = True}
        MasterSettingsManagement.GetMasterSettingsDetails(ePayTrack.Main.ObjMasterSettings, Err)
        Dim Form As New ePayTrack.frmEmployeePayslip
        Driver.Run(Form, Sub() Form.Show())
        Return Form
    End Function

    ''' <summary>Employee 101, Ravi, saved in eTimeTrackLite's Employee Details by the administrator; the form stays open.</summary>
    Friend Shared Function AddInDetails(ByVal Driver As FormDriver) As eTimeTrackLite.frmEmployeeDetails
        eTimeTrackLite.Main.objLoginUser = New User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .AccessInvisible = True}
        MasterSettingsManagement.GetMasterSettingsDetails(eTimeTrackLite.Main.ObjMasterSettings, New ErrorObj)
        Dim Details As New eTimeTrackLite.frmEmployeeDetails With {.objEmployee = New Employee}
        Driver.Run(Details, Sub() Details.Show())
        Details.txt_employeeName.Text = "Ravi" : Details.txt_Employeecode.Text = "101" : Details.dtp_DOJ.Value = #1/1/2020#
        Driver.Click(Details, "btn_save_Click")
        Return Details
    End Function

    <Fact>
    Public Sub PayslipsAreMadeForEmployeesAddedInDetailsAndImported()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            Dim Details As eTimeTrackLite.frmEmployeeDetails = AddInDetails(Driver)

            Dim Excel As New Microsoft.Office.Interop.Excel.Application
            Dim Book As Microsoft.Office.Interop.Excel.Workbook = Excel.Workbooks.Add()
            CType(Book.ActiveSheet, Microsoft.Office.Interop.Excel.Worksheet).Name = "EmployeeList"
            Dim Rows()() As String = {"EmployeeCode,EmployeeName,DeviceCode,Company,Department,Location,Designation,Grade,Team,Category,EmploymentType,Gender,DOJ,DOC,CardNumber,ShiftRoaster,Status,DOR".Split(","c),
                                      "102,Asha,,DC,Default,,,,,,,female,2020-01-01,2020-01-01,,,Working,".Split(","c)}
            For R As Integer = 0 To 1
                For C As Integer = 0 To Rows(R).Length - 1
                    Excel.Cells(R + 1, C + 1) = Rows(R)(C)
                Next
            Next
            Book.SaveAs(Path.Combine(Db.Folder, "EmployeeList.xls"), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8)
            Dim Import As New eTimeTrackLite.frmImportEmployees With {.ImportOtherDetails = False}
            Import.txt_Path.Text = Path.Combine(Db.Folder, "EmployeeList.xls")
            Driver.Click(Import, "btn_Import_Click")

            OpenPayslips(Driver).Close()
            Assert.Equal({"101", "102"}, DatabaseConnection.GetDataTable("SELECT e.EmployeeCode FROM PaySlips p JOIN Employees e ON e.EmployeeId=p.EmployeeId ORDER BY 1").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
            Dim Reopened As New eTimeTrackLite.frmEmployeeDetails With {.objEmployee = New Employee With {.EmployeeId = Details.objEmployee.EmployeeId}}
            Driver.Run(Reopened, Sub() Reopened.Show())
            Assert.Equal(Today, Reopened.dtp_DOR.Value.Date)
            Reopened.Close()
        End Using
    End Sub

    <Fact>
    Public Sub YearlySummaryShowsThePayslipsTDS()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj, Driver As New FormDriver
            Dim Id As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, CompanyId, DepartmentId, Status, DOJ, DOR) VALUES ('E1', 'Name E1', 1, 1, 'Working', @p0, @p1)", New Date(2000, 1, 1), New Date(3000, 1, 1))
            SalaryStructureManagement.AddSalaryStructure(New SalaryStructure With {.EmployeeId = Id, .EffectiveDate = "2000-01-01", .Basic = "20000", .TDS = "1500"}, Err)
            OpenPayslips(Driver).Close()
            Dim Employees As New ArrayList
            EmployeeManagement.GetEmployeeDetailsInArraylist("1", True, " EmployeeId>0 ", Employees, Err, Nothing)
            Dim Viewer As New ePayTrack.frmPayrollReportViewer With {.ReportName = "Payroll Yearly Summary Report", .FilterExpression = " EmployeeId>0 ", .objEmployeeList = Employees,
                .FromDate = Month1.ToString("yyyy-MM-dd"), .ToDate = Month1.AddMonths(1).AddDays(-1).ToString("yyyy-MM-dd")}
            Driver.Run(Viewer, Sub() Viewer.Show())
            Dim Source As Microsoft.Reporting.WinForms.ReportDataSource = Viewer.rptViewer.LocalReport.DataSources.Cast(Of Microsoft.Reporting.WinForms.ReportDataSource)().First(Function(d) d.Name = "PayrollDetails_PayslipDetails")
            Assert.Equal("1500", CStr(CType(Source.Value, DataTable).Rows(0)("TDS")))
            Viewer.Close()
        End Using
    End Sub

End Class
