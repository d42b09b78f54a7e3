' Builds payroll, loan and reimbursement reports for a list of employees and shows them in a local
' RDLC ReportViewer docked inside this form. When the form is shown, ReportName picks one of three
' loaders. Each loader reads source rows through the library using FilterExpression plus a date
' clause, and walks objEmployeeList calling a Calculate_ method that appends rows to a typed
' PayrollDetails dataset. It then adds a ReportDetails header row, binds the tables as named data
' sources and picks the .rdlc file. GenerateReport then docks and renders the viewer, or the form
' closes with a message when no rows were produced. The caller must set ReportName,
' FilterExpression, FromDate, ToDate and objEmployeeList before showing the form, because every
' loader reads them without checks.
Imports Microsoft.Reporting.WinForms
Imports eTimeTrackLiteLibrary.Data.Common

''' <summary>
''' The public fields are the form's input: the caller fills them before Show, and the Shown handler
''' reads them once to build a single report per showing.
''' </summary>
Public Class frmPayrollReportViewer
    ''' <summary>
    ''' Created fresh by a loader only when source rows exist. GenerateReport adds it to the form's
    ''' controls, so it must not be called while this is still Nothing.
    ''' </summary>
    Public rptViewer As ReportViewer
    ''' <summary>
    ''' Compared as exact text in the Shown handler, in Generate_Payslip_Report and in GetAttData.
    ''' It also becomes the form caption and the report title in ReportDetails. A value matching
    ''' none of the branches leaves the form empty with no message.
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Only used by GetReportDetails, which appends it to the title in parentheses when it is not
    ''' an empty string.
    ''' </summary>
    Public ReportType As String
    ''' <summary>
    ''' Row filter in DataView expression syntax. Every loader appends clauses that begin with " and
    ''' ", so this has to hold a complete, non-empty condition of its own.
    ''' </summary>
    Public FilterExpression As String
    ''' <summary>
    ''' Converted with CDate or by implicit conversion wherever it is used, so it must be a date
    ''' string the current culture can read. In the payslip and loader filters it is inserted
    ''' between # marks as given.
    ''' </summary>
    Public FromDate As String
    ''' <summary>
    ''' End of the period. It is inclusive in every filter and day or month loop that uses it.
    ''' </summary>
    Public ToDate As String
    ''' <summary>
    ''' Employee objects processed in list order. That order decides the order in which rows are
    ''' added to each report table.
    ''' </summary>
    Public objEmployeeList As ArrayList
    ''' <summary>
    ''' Filled by the active loader through the library, then read as Tables(0) by the Calculate_
    ''' methods. Each showing runs only one loader, so the table holds that loader's rows only.
    ''' </summary>
    Private ObjSourceDataset As New DataSet
    ''' <summary>
    ''' Passed unchanged as the ShowLogo parameter to every .rdlc this form loads.
    ''' </summary>
    Public ShowCompanyLogo As String = "N"

    ''' <summary>
    ''' Runs after the form first appears. Refresh paints the still-empty form before the build
    ''' starts, because the build runs on the UI thread. Every payroll report name goes to
    ''' Generate_Payslip_Report, which branches on ReportName again; only the loan and reimbursement
    ''' reports have loaders of their own.
    ''' </summary>
    Private Sub frmReportViewer_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.Refresh()
        Me.Text = ReportName
        If ReportName = "Generate Payslip" Then
            Generate_Payslip_Report()
        ElseIf ReportName = "Generate Payslip With Attendance Details" Then
            Generate_Payslip_Report()
        ElseIf ReportName = "Form 2A" Then
            Generate_Payslip_Report()
        ElseIf ReportName = "Generate Paysheet" Then
            Generate_Payslip_Report()
        ElseIf ReportName = "Monthly PT Report" Or ReportName = "Monthly PF Report" Or ReportName = "Monthly ESIC Report" Or ReportName = "Monthly TDS Report" Then
            Generate_Payslip_Report()
        ElseIf ReportName = "Monthly OT Details Report" Or ReportName = "Monthly LOP Details Report" Then
            Generate_Payslip_Report()
        ElseIf ReportName = "Loan Details Report" Then
            Generate_LoanDetails_Report()
        ElseIf ReportName = "Reimbursement Details Report" Then
            Generate_ReimbursementDetails_Report()
        ElseIf ReportName = "Bank Transfer Statement Report" Then
            Generate_Payslip_Report()
        ElseIf ReportName = "Payroll Yearly Summary Report" Then
            Generate_Payslip_Report()
        End If

    End Sub
#Region "Generate Report "

    ''' <summary>
    ''' Shared loader for every payroll-based report. It reads attendance and leave types when the
    ''' layout needs them, then reads payslip rows for the period. One Calculate_ method per
    ''' employee appends rows to TargetDataset. Finally it binds four tables and chooses the .rdlc
    ''' by ReportName. The PayslipDetails row count checked at the end alone decides whether the
    ''' viewer is shown or the form closes.
    ''' </summary>
    Public Sub Generate_Payslip_Report()
        Dim TargetDataset As New PayrollDetails
        Dim ObjErrorObj As New ErrorObj
        Dim ObjEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
        Dim FromDateS As Object
        Dim filter As String
        Dim RowIndex As Integer = 0
        Dim AttDataSet As New DataSet
        Dim objLeaveTypeListView As New DataView
        '============================================
        'This code uses to  get the linked attendace data
        If ReportName = "Generate Payslip With Attendance Details" Or ReportName = "Form 2A" Then

            ' Only the attendance-based layouts need attendance rows and leave types. The dates
            ' are written in the unambiguous yyyy-MM-dd form inside the # literals, so the range
            ' covers FromDate through ToDate inclusive.
            FromDateS = FilterExpression & " and AttendanceDate >= #" & CDate(FromDate).ToString("yyyy-MM-dd") & "#" & " and AttendanceDate <= #" & CDate(ToDate).ToString("yyyy-MM-dd") & "#"

            ObjErrorObj = New ErrorObj
            eTimeTrackLiteLibrary.Manage.ReportManagement.LoadReportData(FromDateS, ObjErrorObj, AttDataSet)
            eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeDetails(objLeaveTypeListView, ObjErrorObj)


            ' Both library calls above share ObjErrorObj, so a message from either one closes the
            ' form before any payslip is read and no viewer is built.
            If ObjErrorObj.Message <> "" Then
                MessageBox.Show(ObjErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
        End If

        filter = ""
        ' The yearly summary reads every payslip dated from FromDate to ToDate inclusive. Every
        ' other report reads only payslips dated exactly FromDate, so that single date selects the
        ' month.
        If ReportName = "Payroll Yearly Summary Report" Then
            filter = FilterExpression & " and PaySlipDate>= #" & FromDate & "#  and PaySlipDate<= #" & ToDate & "#"
        Else
            filter = FilterExpression + " and PaySlipDate= #" + FromDate + "#"
        End If
        ' Rows for all listed employees come back in one call, in ascending order. Each Calculate_
        ' method then narrows them with an EmployeeId view of its own.
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetEmployeePaySlipRecordInDatasset(ObjSourceDataset, filter, ObjErrorObj, " Asc")

        ' With no source rows, the whole binding block is skipped. TargetDataset then has no
        ' PayslipDetails rows, so the check at the end shows the no-entries message and closes the
        ' form.
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then
            ' One pass per employee. DoEvents lets the form repaint between employees during long
            ' runs. An employee with no matching payslip adds no rows.
            While RowIndex < objEmployeeList.Count
                If ReportName = "Generate Payslip" Or ReportName = "Generate Paysheet" Then
                    Calculate_Payslip_report(ObjSourceDataset, TargetDataset, objEmployeeList(RowIndex))
                ElseIf ReportName = "Generate Payslip With Attendance Details" Then
                    Calculate_Payslip_report_WithAttDetails(ObjSourceDataset, AttDataSet, objLeaveTypeListView, TargetDataset, objEmployeeList(RowIndex))
                ElseIf ReportName = "Form 2A" Then
                    Calculate_Form2_report_Details(ObjSourceDataset, AttDataSet, objLeaveTypeListView, TargetDataset, objEmployeeList(RowIndex))
                ElseIf ReportName = "Bank Transfer Statement Report" Then
                    Calculate_Bank_Transfer_Statement_report(ObjSourceDataset, TargetDataset, objEmployeeList(RowIndex))
                ElseIf ReportName = "Payroll Yearly Summary Report" Then
                    Calculate_Payroll_Yearly_Summary_Report(ObjSourceDataset, AttDataSet, objLeaveTypeListView, TargetDataset, objEmployeeList(RowIndex))
                Else
                    ' Default case for the monthly PT, PF, ESIC, TDS, OT and LOP reports, which
                    ' read columns of one flat row per employee.
                    Calculate_Payroll_Details__report(ObjSourceDataset, TargetDataset, objEmployeeList(RowIndex))
                End If

                RowIndex += 1
                Application.DoEvents()
            End While
            ' Adds the one header row the report title area reads. It must run before the
            ' ReportDetails table is bound below.
            GetReportDetails(TargetDataset)

            ' Data source names must equal the dataset names defined inside the .rdlc files,
            ' because ReportViewer matches them by name. A renamed source leaves the report
            ' without data for that dataset.
            Dim rdsPaySlipDetails As New ReportDataSource
            rdsPaySlipDetails.Name = "PayrollDetails_PayslipDetails"
            rdsPaySlipDetails.Value = TargetDataset.Tables("PayslipDetails")

            Dim rdsPayslipDeductions As New ReportDataSource
            rdsPayslipDeductions.Name = "PayrollDetails_PayslipDeductions"
            rdsPayslipDeductions.Value = TargetDataset.Tables("PayslipDeductions")

            Dim rdsPayslipEarnings As New ReportDataSource
            rdsPayslipEarnings.Name = "PayrollDetails_PayslipEarnings"
            rdsPayslipEarnings.Value = TargetDataset.Tables("PayslipEarnings")


            Dim rdsReportDetails As New ReportDataSource
            rdsReportDetails.Name = "PayrollDetails_ReportDetails"
            rdsReportDetails.Value = TargetDataset.Tables("ReportDetails")


            ' A new viewer is built for each report. EnableExternalImages lets the report show
            ' images referenced outside the report file, such as a company logo given as a path.
            rptViewer = New ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(rdsPaySlipDetails)
            rptViewer.LocalReport.DataSources.Add(rdsReportDetails)
            rptViewer.LocalReport.DataSources.Add(rdsPayslipEarnings)
            rptViewer.LocalReport.DataSources.Add(rdsPayslipDeductions)

            ' Every layout receives the same single parameter, so each .rdlc must declare
            ' ShowLogo.
            Dim params As New List(Of ReportParameter)
            Dim p1 As New ReportParameter("ShowLogo", ShowCompanyLogo)
            params.Add(p1)

            If ReportName = "Generate Payslip" Or ReportName = "Generate Paysheet" Then

                ' In every branch ReportPath is set before SetParameters, because parameters are
                ' checked against the loaded report definition. The paysheet reuses the payslip
                ' layout.
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\EmployeePaySlip.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Monthly PT Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\MonthlyPTStatement.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Monthly TDS Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\MonthlyTDSStatement.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Monthly ESIC Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\MonthlyESICStatement.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Monthly PF Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\MonthlyPFStatement.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Monthly OT Details Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\MonthlyOTDetails.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Monthly LOP Details Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\MonthlyLOPDetails.rdlc"
                rptViewer.LocalReport.SetParameters(params)

            ElseIf ReportName = "Bank Transfer Statement Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\MonthlyBankSummary.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Generate Payslip With Attendance Details" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\EmployeePayslipWithAttDetails.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            ElseIf ReportName = "Form 2A" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\Form2A.rdlc"
                rptViewer.LocalReport.SetParameters(params)

            ElseIf ReportName = "Payroll Yearly Summary Report" Then

                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\PayrollYearlySummary.rdlc"
                rptViewer.LocalReport.SetParameters(params)
            End If


        End If

        ' Runs whether or not source rows were found. If no row was built, the form closes with a
        ' message instead of showing an empty report. This happens, for example, when no listed
        ' employee has a payslip for the date, or when none is paid by bank transfer for the bank
        ' statement.
        If TargetDataset.Tables("PayslipDetails").Rows.Count > 0 Then
            GenerateReport()
        Else
            MessageBox.Show("No Entries exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same shape as the payslip loader. It reads loans dated within FromDate to ToDate, builds one
    ''' LoanDetails row per loan, and binds LoanDetails and ReportDetails to
    ''' LoanDetailedReport.rdlc.
    ''' </summary>
    Public Sub Generate_LoanDetails_Report()
        Dim ObjErrorObj As New ErrorObj
        Dim ObjEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
        Dim RowIndex As Integer = 0
        Dim TargetDataset As New PayrollDetails

        ' FilterExpression itself is extended here, so afterwards it also carries the LoanDate
        ' clause. FromDate and ToDate are inserted as given.
        FilterExpression = FilterExpression & " and LoanDate>= #" & FromDate & "# and LoanDate <= #" & ToDate & "#"
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetEmployeeLoanRecordInDatasset(ObjSourceDataset, FilterExpression, ObjErrorObj, " Asc")

        ' Without loan rows nothing is bound, and the LoanDetails count check below closes the
        ' form with a message.
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then

            ' Each employee adds one row per loan found for them. DoEvents keeps the form
            ' responsive between employees.
            While RowIndex < objEmployeeList.Count
                Calculate_LoanDetails_report(ObjSourceDataset, TargetDataset, objEmployeeList(RowIndex))
                RowIndex += 1
                Application.DoEvents()
            End While
            GetReportDetails(TargetDataset)

            ' Only two data sources are bound for this layout; their names must match the datasets
            ' in LoanDetailedReport.rdlc.
            Dim rdsPaySlipDetails As New ReportDataSource
            rdsPaySlipDetails.Name = "PayrollDetails_LoanDetails"
            rdsPaySlipDetails.Value = TargetDataset.Tables("LoanDetails")
            Dim rdsReportDetails As New ReportDataSource
            rdsReportDetails.Name = "PayrollDetails_ReportDetails"
            rdsReportDetails.Value = TargetDataset.Tables("ReportDetails")


            rptViewer = New ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(rdsPaySlipDetails)
            rptViewer.LocalReport.DataSources.Add(rdsReportDetails)

            Dim params As New List(Of ReportParameter)
            Dim p1 As New ReportParameter("ShowLogo", ShowCompanyLogo)
            params.Add(p1)

            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\LoanDetailedReport.rdlc"
            rptViewer.LocalReport.SetParameters(params)

        End If

        ' The decision rests on LoanDetails rows, not on source rows. Source loans belonging to
        ' employees outside objEmployeeList produce no rows, and the form then closes.
        If TargetDataset.Tables("LoanDetails").Rows.Count > 0 Then
            GenerateReport()
        Else
            MessageBox.Show("No Loan Entries exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reimbursement counterpart of the loan loader. It reads reimbursements dated within FromDate
    ''' to ToDate, builds one row per reimbursement, and binds them to
    ''' ReimbursementDetailedReport.rdlc.
    ''' </summary>
    Public Sub Generate_ReimbursementDetails_Report()
        Dim ObjErrorObj As New ErrorObj
        Dim ObjEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
        Dim RowIndex As Integer = 0
        Dim TargetDataset As New PayrollDetails

        ' As with loans, the FilterExpression field itself gains the ReimbursementDate clause.
        FilterExpression = FilterExpression & " and ReimbursementDate>= #" & FromDate & "# and ReimbursementDate <= #" & ToDate & "#"
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetEmployeeReimbursementRecordInDatasset(ObjSourceDataset, FilterExpression, ObjErrorObj, " Asc")

        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then

            While RowIndex < objEmployeeList.Count
                ' Every reimbursement row of the employee is copied, whatever its IsApproved
                ' value; the flag goes into the row for the layout.
                Calculate_ReimbrusementDetails_report(ObjSourceDataset, TargetDataset, objEmployeeList(RowIndex))
                RowIndex += 1
                Application.DoEvents()
            End While
            GetReportDetails(TargetDataset)

            Dim rdsPaySlipDetails As New ReportDataSource
            rdsPaySlipDetails.Name = "PayrollDetails_ReimbursementDetails"
            rdsPaySlipDetails.Value = TargetDataset.Tables("ReimbursementDetails")
            Dim rdsReportDetails As New ReportDataSource
            rdsReportDetails.Name = "PayrollDetails_ReportDetails"
            rdsReportDetails.Value = TargetDataset.Tables("ReportDetails")


            rptViewer = New ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(rdsPaySlipDetails)
            rptViewer.LocalReport.DataSources.Add(rdsReportDetails)

            Dim params As New List(Of ReportParameter)
            Dim p1 As New ReportParameter("ShowLogo", ShowCompanyLogo)
            params.Add(p1)

            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\ReimbursementDetailedReport.rdlc"
            rptViewer.LocalReport.SetParameters(params)

        End If

        ' Shows the report only when at least one reimbursement row was built; otherwise the form
        ' closes with a message.
        If TargetDataset.Tables("ReimbursementDetails").Rows.Count > 0 Then
            GenerateReport()
        Else
            MessageBox.Show("No Reimbursements Entries exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
    End Sub

#End Region
#Region "Populate for Generate Payslip Report "
    ''' <summary>
    ''' Turns one employee's payslip into side-by-side earning and deduction rows. Totals combine
    ''' the five fixed earnings and five fixed deductions with any extra earning and deduction lines
    ''' stored for the payslip. Example: fixed earnings 16000 and fixed deductions 2200, plus one
    ''' extra earning of 500 and one extra deduction of 100, give Earning 16500, Deduction 2300 and
    ''' NetSalary 14200.
    ''' </summary>
    Public Sub Calculate_Payslip_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)

        ' View over the shared source table. Only the first matching row, objView(0), is read
        ' below, so one payslip per employee is expected for the date.
        Dim objView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj


        If objView.Count > 0 Then
            Dim PayDetails As eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails
            Dim objPaySlipDeductableListview As DataView
            Dim objPaySlipEarningListview As DataView
            Dim ncount As Integer
            Dim LOPDays As Double
            Dim NetSalary As Double
            Dim strNetsalaryInWords As String
            Dim objPaySlip As eTimeTrackLiteLibrary.Data.Master.PaySlip
            Dim PaySlipRecordId As Integer
            Dim Deduction As Double
            Dim Earning As Double

            PayDetails = New eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails()
            PayDetails.EmployeeId = ObjEmployee.EmployeeId
            ' Fills PayDetails in place through the library. Its bank, PF, ESIC and PAN values are
            ' copied onto every row of this employee.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeePayDetailsByEmployeeId(PayDetails, ObjErrorObj)

            Earning = CDbl(objView(0).Item("Basic")) + CDbl(objView(0).Item("HRA")) + CDbl(objView(0).Item("DA")) + CDbl(objView(0).Item("Conveyance")) + CDbl(objView(0).Item("TotalOT"))
            Deduction = CDbl(objView(0).Item("TDS")) + CDbl(objView(0).Item("PF")) + CDbl(objView(0).Item("PT")) + CDbl(objView(0).Item("ESIC")) + CDbl(objView(0).Item("TotalLOP"))
            PaySlipRecordId = objView(0).Item("PaySlipRecordId")
            ' LOP days are absent days plus leave-without-pay days. Both columns must hold
            ' numbers, because CDbl throws on DBNull.
            LOPDays = CDbl(objView(0).Item("Absentdays")) + CDbl(objView(0).Item("LWOPDays"))

            objPaySlipEarningListview = New DataView
            objPaySlipDeductableListview = New DataView

            ' Extra lines stored against this payslip record. The views must expose Amount, plus
            ' EarningType or DeductionType, for the loops below.
            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipDeductableListByPaySlipId(objPaySlipDeductableListview, PaySlipRecordId, ObjErrorObj)
            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipEarningListByPaySlipId(objPaySlipEarningListview, PaySlipRecordId, ObjErrorObj)

            ncount = 0
            While (ncount < objPaySlipEarningListview.Count)
                Earning = Earning + CDbl(objPaySlipEarningListview(ncount).Item("Amount"))
                ncount += 1
            End While
            ncount = 0
            While (ncount < objPaySlipDeductableListview.Count)
                Deduction = Deduction + CDbl(objPaySlipDeductableListview(ncount).Item("Amount"))
                ncount += 1
            End While
            ' Net pay is the difference of the two totals before rounding. Rounding happens only
            ' when the values are stored on the PaySlip.
            NetSalary = Earning - Deduction

            ' A negative net pay is spelled from its absolute value with a "Negative " prefix. For
            ' example, -250 becomes "Negative " followed by the words for 250.
            If NetSalary >= 0 Then
                strNetsalaryInWords = eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(NetSalary)
            Else
                strNetsalaryInWords = "Negative " & eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(Math.Abs(NetSalary))
            End If


            ' Totals are rounded to two decimal places; LOPDays is kept unrounded. Attendance,
            ' leave and loan fields are not filled for this report, so the rows carry the
            ' PaySlip's initial values for them.
            objPaySlip = New eTimeTrackLiteLibrary.Data.Master.PaySlip
            objPaySlip.LOPDays = LOPDays
            objPaySlip.TotalDeductions = Math.Round(Deduction, 2)
            objPaySlip.TotalEarnings = Math.Round(Earning, 2)
            objPaySlip.NetSalary = Math.Round(NetSalary, 2)
            objPaySlip.NetsalaryinWords = strNetsalaryInWords
            ' The five fixed pairs always make the first five rows. Each row pairs an earning with
            ' a deduction on one line of the payslip.
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "Basic", CDbl(objView(0).Item("Basic")), "TDS", CDbl(objView(0).Item("TDS")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "HRA", CDbl(objView(0).Item("HRA")), "PF", CDbl(objView(0).Item("PF")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "DA", CDbl(objView(0).Item("DA")), "ESIC", CDbl(objView(0).Item("ESIC")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "Conveyance", CDbl(objView(0).Item("Conveyance")), "PT", CDbl(objView(0).Item("PT")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "OT", CDbl(objView(0).Item("TotalOT")), "LOP", CDbl(objView(0).Item("TotalLOP")))

            ' Extra lines are then paired by position. Example: 3 extra earnings and 1 extra
            ' deduction give one paired row here, then two earning-only rows below, for 8 rows in
            ' all.
            Dim Index As Integer = 0
            While ((objPaySlipDeductableListview.Count > Index) And (objPaySlipEarningListview.Count > Index))
                CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")))
                Index += 1
            End While

            ' The longer list finishes alone, with empty strings on the other side. When both
            ' lists have the same length, the Else loop starts with Index already at the count and
            ' adds nothing.
            If objPaySlipDeductableListview.Count > objPaySlipEarningListview.Count Then
                While (objPaySlipDeductableListview.Count > Index)
                    CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "", "", objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")))
                    Index += 1
                End While
            Else
                While (objPaySlipEarningListview.Count > Index)
                    CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), "", "")
                    Index += 1
                End While
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same totals and row layout as Calculate_Payslip_report, plus attendance, leave sanction,
    ''' leave consumption and loan balance figures, which are repeated on every row of the employee.
    ''' </summary>
    Public Sub Calculate_Payslip_report_WithAttDetails(ByVal SourceDataset As DataSet, ByVal AttDataSet As DataSet, ByVal objLeaveTypeListView As DataView, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)

        Dim objView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj


        If objView.Count > 0 Then
            Dim PayDetails As eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails
            Dim objPaySlipDeductableListview As DataView
            Dim objPaySlipEarningListview As DataView
            Dim ncount As Integer
            Dim LOPDays As Double
            Dim NetSalary As Double
            Dim strNetsalaryInWords As String
            Dim objPaySlip As eTimeTrackLiteLibrary.Data.Master.PaySlip
            Dim PaySlipRecordId As Integer
            Dim Deduction As Double
            Dim Earning As Double

            PayDetails = New eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails()
            PayDetails.EmployeeId = ObjEmployee.EmployeeId
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeePayDetailsByEmployeeId(PayDetails, ObjErrorObj)

            Earning = CDbl(objView(0).Item("Basic")) + CDbl(objView(0).Item("HRA")) + CDbl(objView(0).Item("DA")) + CDbl(objView(0).Item("Conveyance")) + CDbl(objView(0).Item("TotalOT"))
            Deduction = CDbl(objView(0).Item("TDS")) + CDbl(objView(0).Item("PF")) + CDbl(objView(0).Item("PT")) + CDbl(objView(0).Item("ESIC")) + CDbl(objView(0).Item("TotalLOP"))
            PaySlipRecordId = objView(0).Item("PaySlipRecordId")
            LOPDays = CDbl(objView(0).Item("Absentdays")) + CDbl(objView(0).Item("LWOPDays"))

            objPaySlipEarningListview = New DataView
            objPaySlipDeductableListview = New DataView

            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipDeductableListByPaySlipId(objPaySlipDeductableListview, PaySlipRecordId, ObjErrorObj)
            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipEarningListByPaySlipId(objPaySlipEarningListview, PaySlipRecordId, ObjErrorObj)

            ncount = 0
            While (ncount < objPaySlipEarningListview.Count)
                Earning = Earning + CDbl(objPaySlipEarningListview(ncount).Item("Amount"))
                ncount += 1
            End While
            ncount = 0
            While (ncount < objPaySlipDeductableListview.Count)
                Deduction = Deduction + CDbl(objPaySlipDeductableListview(ncount).Item("Amount"))
                ncount += 1
            End While
            NetSalary = Earning - Deduction

            If NetSalary >= 0 Then
                strNetsalaryInWords = eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(NetSalary)
            Else
                strNetsalaryInWords = "Negative " & eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(Math.Abs(NetSalary))
            End If


            objPaySlip = New eTimeTrackLiteLibrary.Data.Master.PaySlip
            objPaySlip.LOPDays = LOPDays
            objPaySlip.TotalDeductions = Math.Round(Deduction, 2)
            objPaySlip.TotalEarnings = Math.Round(Earning, 2)
            objPaySlip.NetSalary = Math.Round(NetSalary, 2)
            objPaySlip.NetsalaryinWords = strNetsalaryInWords

            ' GetAttData fills days worked, holidays, weekly offs and OT, and for this report name
            ' also leave sanctioned and consumed. The loan step then adds loan and advance
            ' balances, and both must run before any row is created.
            GetAttData(AttDataSet, objLeaveTypeListView, objPaySlip, ObjEmployee)
            GetLoanBalanceAndAdvanceBalance(objPaySlip, ObjEmployee)


            ' Replaces the OTHours that GetAttData derived from attendance minutes with the value
            ' stored on the payslip. This step must stay after GetAttData, or the attendance
            ' figure would win.
            objPaySlip.OTHours = objView(0).Item("OTHours")
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "Basic", CDbl(objView(0).Item("Basic")), "TDS", CDbl(objView(0).Item("TDS")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "HRA", CDbl(objView(0).Item("HRA")), "PF", CDbl(objView(0).Item("PF")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "DA", CDbl(objView(0).Item("DA")), "ESIC", CDbl(objView(0).Item("ESIC")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "Conveyance", CDbl(objView(0).Item("Conveyance")), "PT", CDbl(objView(0).Item("PT")))
            CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "OT", CDbl(objView(0).Item("TotalOT")), "LOP", CDbl(objView(0).Item("TotalLOP")))

            Dim Index As Integer = 0
            While ((objPaySlipDeductableListview.Count > Index) And (objPaySlipEarningListview.Count > Index))
                CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")))
                Index += 1
            End While

            If objPaySlipDeductableListview.Count > objPaySlipEarningListview.Count Then
                While (objPaySlipDeductableListview.Count > Index)
                    CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "", "", objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")))
                    Index += 1
                End While
            Else
                While (objPaySlipEarningListview.Count > Index)
                    CreateRowsForPayslip(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), "", "")
                    Index += 1
                End While
            End If

        End If

    End Sub

    ''' <summary>
    ''' Emits rows for every payslip of the employee in each month from FromDate to ToDate. Unlike
    ''' the monthly methods, it processes every row matching the month's date instead of only the
    ''' first one. It reads no attendance data, so those row fields hold the PaySlip's initial
    ''' values.
    ''' </summary>
    Public Sub Calculate_Payroll_Yearly_Summary_Report(ByVal SourceDataset As DataSet, ByVal AttDataSet As DataSet, ByVal objLeaveTypeListView As DataView, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)

        ' All of the employee's payslips in the period. Each month below filters a copy of this
        ' view.
        Dim objEmployeeView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj

        ' FromDate and ToDate are converted to Date implicitly. The cursor moves in whole months,
        ' so only payslips dated on FromDate's day of the month match. DateAdd clamps to the
        ' month's end, so a start on day 31 moves to day 30 in a 30-day month and stays on day 30
        ' from then on.
        Dim PaySlipDate As Date = Me.FromDate
        While PaySlipDate <= Me.ToDate

            ' ToTable copies the employee rows, and the copy is filtered on one exact date per
            ' month. A month without a payslip therefore yields an empty view and no rows.
            Dim objView As New DataView(objEmployeeView.ToTable(), "PaySlipDate=#" & PaySlipDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            Dim RowIndex As Integer = 0
            While RowIndex < objView.Count
                Dim PayDetails As eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails
                Dim objPaySlipDeductableListview As DataView
                Dim objPaySlipEarningListview As DataView
                Dim ncount As Integer
                Dim LOPDays As Double
                Dim NetSalary As Double
                Dim strNetsalaryInWords As String
                Dim objPaySlip As eTimeTrackLiteLibrary.Data.Master.PaySlip
                Dim PaySlipRecordId As Integer
                Dim Deduction As Double
                Dim Earning As Double

                PayDetails = New eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails()
                PayDetails.EmployeeId = ObjEmployee.EmployeeId
                ' Pay details are read again for each payslip, so each row carries the employee's
                ' current bank and statutory numbers.
                eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeePayDetailsByEmployeeId(PayDetails, ObjErrorObj)

                Earning = CDbl(objView(RowIndex).Item("Basic")) + CDbl(objView(RowIndex).Item("HRA")) + CDbl(objView(RowIndex).Item("DA")) + CDbl(objView(RowIndex).Item("Conveyance")) + CDbl(objView(RowIndex).Item("TotalOT"))
                Deduction = CDbl(objView(RowIndex).Item("TDS")) + CDbl(objView(RowIndex).Item("PF")) + CDbl(objView(RowIndex).Item("PT")) + CDbl(objView(RowIndex).Item("ESIC")) + CDbl(objView(RowIndex).Item("TotalLOP"))
                PaySlipRecordId = objView(RowIndex).Item("PaySlipRecordId")
                LOPDays = CDbl(objView(RowIndex).Item("Absentdays")) + CDbl(objView(RowIndex).Item("LWOPDays"))

                objPaySlipEarningListview = New DataView
                objPaySlipDeductableListview = New DataView

                eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipDeductableListByPaySlipId(objPaySlipDeductableListview, PaySlipRecordId, ObjErrorObj)
                eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipEarningListByPaySlipId(objPaySlipEarningListview, PaySlipRecordId, ObjErrorObj)

                ncount = 0
                While (ncount < objPaySlipEarningListview.Count)
                    Earning = Earning + CDbl(objPaySlipEarningListview(ncount).Item("Amount"))
                    ncount += 1
                End While
                ncount = 0
                While (ncount < objPaySlipDeductableListview.Count)
                    Deduction = Deduction + CDbl(objPaySlipDeductableListview(ncount).Item("Amount"))
                    ncount += 1
                End While
                NetSalary = Earning - Deduction

                If NetSalary >= 0 Then
                    strNetsalaryInWords = eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(NetSalary)
                Else
                    strNetsalaryInWords = "Negative " & eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(Math.Abs(NetSalary))
                End If


                objPaySlip = New eTimeTrackLiteLibrary.Data.Master.PaySlip
                ' Stored as dd-MMM-yyyy text, which CreateRowsForYearlyPayDetails writes into the
                ' month column of every row.
                objPaySlip.PaySlipDate = PaySlipDate.ToString("dd-MMM-yyyy")

                ' The fixed components are kept on the PaySlip because the yearly rows show them
                ' as columns instead of as earning and deduction pairs.
                objPaySlip.Basic = CDbl(objView(RowIndex).Item("Basic"))
                objPaySlip.HRA = CDbl(objView(RowIndex).Item("HRA"))
                objPaySlip.DA = CDbl(objView(RowIndex).Item("DA"))
                objPaySlip.Conveyance = CDbl(objView(RowIndex).Item("Conveyance"))
                objPaySlip.TDS = CDbl(objView(RowIndex).Item("TDS"))
                objPaySlip.ESIC = CDbl(objView(RowIndex).Item("ESIC"))
                objPaySlip.PF = CDbl(objView(RowIndex).Item("PF"))
                objPaySlip.PT = CDbl(objView(RowIndex).Item("PT"))
                objPaySlip.TotalOT = CDbl(objView(RowIndex).Item("TotalOT"))
                objPaySlip.TotalLOP = CDbl(objView(RowIndex).Item("TotalLOP"))
                objPaySlip.LOPDays = LOPDays
                objPaySlip.TotalDeductions = Math.Round(Deduction, 2)
                objPaySlip.TotalEarnings = Math.Round(Earning, 2)
                objPaySlip.NetSalary = Math.Round(NetSalary, 2)
                objPaySlip.NetsalaryinWords = strNetsalaryInWords

                ' The last argument marks the first row of a payslip. With 0, the row carries the
                ' fixed components and totals; with 1, they are written as zero. As a result, a
                ' column total over the report adds each payslip's amounts once.
                Dim Index As Integer = 0
                While ((objPaySlipDeductableListview.Count > Index) And (objPaySlipEarningListview.Count > Index))
                    If Index = 0 Then
                        CreateRowsForYearlyPayDetails(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")), CBool(objPaySlipEarningListview(Index).Item("IsTaxable")), CBool(objPaySlipDeductableListview(Index).Item("IsTaxable")), 0)
                    Else
                        CreateRowsForYearlyPayDetails(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")), CBool(objPaySlipEarningListview(Index).Item("IsTaxable")), CBool(objPaySlipDeductableListview(Index).Item("IsTaxable")), 1)
                    End If

                    Index += 1
                End While

                ' The longer list finishes alone, with empty strings for the other side's type,
                ' amount and taxable flag. The first-row flag is still set when Index is 0, which
                ' happens when the other list was empty.
                If objPaySlipDeductableListview.Count > objPaySlipEarningListview.Count Then
                    While (objPaySlipDeductableListview.Count > Index)
                        If Index = 0 Then
                            CreateRowsForYearlyPayDetails(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "", "", objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")), "", CBool(objPaySlipDeductableListview(Index).Item("IsTaxable")), 0)
                        Else
                            CreateRowsForYearlyPayDetails(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "", "", objPaySlipDeductableListview(Index).Item("DeductionType"), CDbl(objPaySlipDeductableListview(Index).Item("Amount")), "", CBool(objPaySlipDeductableListview(Index).Item("IsTaxable")), 1)
                        End If

                        Index += 1
                    End While
                ElseIf objPaySlipEarningListview.Count > Index Then
                    While (objPaySlipEarningListview.Count > Index)
                        If Index = 0 Then
                            CreateRowsForYearlyPayDetails(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), "", "", CBool(objPaySlipEarningListview(Index).Item("IsTaxable")), "", 0)
                        Else
                            CreateRowsForYearlyPayDetails(TargetDataset, ObjEmployee, PayDetails, objPaySlip, objPaySlipEarningListview(Index).Item("EarningType"), CDbl(objPaySlipEarningListview(Index).Item("Amount")), "", "", CBool(objPaySlipEarningListview(Index).Item("IsTaxable")), "", 1)
                        End If

                        Index += 1
                    End While
                ElseIf Index = 0 Then
                    CreateRowsForYearlyPayDetails(TargetDataset, ObjEmployee, PayDetails, objPaySlip, "", "", "", "", "", "", 0)
                End If
                RowIndex += 1

            End While

            ' The next month's date is taken before the loop compares against ToDate again, so the
            ' last month is included when its date is on or before ToDate.
            PaySlipDate = DateAdd(DateInterval.Month, 1, PaySlipDate)
        End While
    End Sub

    ''' <summary>
    ''' Builds a single row per employee in which each cell packs several values separated by line
    ''' breaks, instead of one row per earning and deduction pair. The totals, rounding and
    ''' attendance summary follow Calculate_Payslip_report_WithAttDetails.
    ''' </summary>
    Public Sub Calculate_Form2_report_Details(ByVal SourceDataset As DataSet, ByVal AttDataSet As DataSet, ByVal objLeaveTypeListView As DataView, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)

        Dim objView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj


        If objView.Count > 0 Then
            Dim PayDetails As eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails
            Dim objPaySlipDeductableListview As DataView
            Dim objPaySlipEarningListview As DataView
            Dim ncount As Integer
            Dim LOPDays As Double
            Dim NetSalary As Double
            Dim strNetsalaryInWords As String
            Dim objPaySlip As eTimeTrackLiteLibrary.Data.Master.PaySlip
            Dim PaySlipRecordId As Integer
            Dim Deduction As Double
            Dim Earning As Double

            PayDetails = New eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails()
            PayDetails.EmployeeId = ObjEmployee.EmployeeId
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeePayDetailsByEmployeeId(PayDetails, ObjErrorObj)

            Earning = CDbl(objView(0).Item("Basic")) + CDbl(objView(0).Item("HRA")) + CDbl(objView(0).Item("DA")) + CDbl(objView(0).Item("Conveyance")) + CDbl(objView(0).Item("TotalOT"))
            Deduction = CDbl(objView(0).Item("TDS")) + CDbl(objView(0).Item("PF")) + CDbl(objView(0).Item("PT")) + CDbl(objView(0).Item("ESIC")) + CDbl(objView(0).Item("TotalLOP"))
            PaySlipRecordId = objView(0).Item("PaySlipRecordId")
            LOPDays = CDbl(objView(0).Item("Absentdays")) + CDbl(objView(0).Item("LWOPDays"))

            objPaySlipEarningListview = New DataView
            objPaySlipDeductableListview = New DataView

            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipDeductableListByPaySlipId(objPaySlipDeductableListview, PaySlipRecordId, ObjErrorObj)
            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipEarningListByPaySlipId(objPaySlipEarningListview, PaySlipRecordId, ObjErrorObj)

            ncount = 0
            While (ncount < objPaySlipEarningListview.Count)
                Earning = Earning + CDbl(objPaySlipEarningListview(ncount).Item("Amount"))
                ncount += 1
            End While
            ncount = 0
            While (ncount < objPaySlipDeductableListview.Count)
                Deduction = Deduction + CDbl(objPaySlipDeductableListview(ncount).Item("Amount"))
                ncount += 1
            End While
            NetSalary = Earning - Deduction

            If NetSalary >= 0 Then
                strNetsalaryInWords = eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(NetSalary)
            Else
                strNetsalaryInWords = "Negative " & eTimeTrackLiteLibrary.Utilities.CommonFunctions.ConvertNumberInWords(Math.Abs(NetSalary))
            End If


            objPaySlip = New eTimeTrackLiteLibrary.Data.Master.PaySlip
            objPaySlip.LOPDays = LOPDays
            objPaySlip.TotalDeductions = Math.Round(Deduction, 2)
            objPaySlip.TotalEarnings = Math.Round(Earning, 2)
            objPaySlip.NetSalary = Math.Round(NetSalary, 2)
            objPaySlip.NetsalaryinWords = strNetsalaryInWords

            ' Only attendance data is gathered here. Loan balances are not part of this layout,
            ' and GetAttData skips the leave sanction part because the report name differs.
            GetAttData(AttDataSet, objLeaveTypeListView, objPaySlip, ObjEmployee)

            ' Payslip OT hours replace the attendance-derived value, as in the attendance-details
            ' payslip.
            objPaySlip.OTHours = objView(0).Item("OTHours")

            Dim myRow As DataRow = TargetDataset.Tables("PayslipDetails").NewRow()

            ' The identity block puts code, name, PAN, PF and ESIC numbers on separate lines of
            ' one cell.
            myRow("EmployeeName") = ObjEmployee.EmployeeCode & vbNewLine & ObjEmployee.EmployeeName & vbNewLine & PayDetails.PANCardNumber & vbNewLine & PayDetails.PFNumber & vbNewLine & PayDetails.ESICNumber
            myRow("Company") = ObjEmployee.CompanySName
            myRow("Department") = ObjEmployee.DepartmentSName
            myRow("EmployementType") = ObjEmployee.EmployementType
            myRow("Location") = ObjEmployee.Location
            myRow("Designation") = ObjEmployee.Designation
            myRow("CompanyAddress") = ObjEmployee.CompanyAddress
            myRow("PayslipMonthYear") = CDate(FromDate).ToString("MMMM yyyy")
            myRow("LOPDays") = objPaySlip.LOPDays
            myRow("NetSalary") = objPaySlip.NetSalary
            ' For this layout the column carries gross pay and total deduction text rather than
            ' the net amount in words.
            myRow("NetSalaryInWords") = "Gross Salary - " & vbNewLine & objPaySlip.TotalEarnings & vbNewLine & vbNewLine & "Total Deduction - " & vbNewLine & objPaySlip.TotalDeductions

            ' Attendance figures are joined into one multi-line cell. OT Days comes from
            ' GetAttData and Ot Hours from the payslip.
            myRow("DaysWorked") = "Days Worked :" & objPaySlip.DaysWorked & vbNewLine & "Weekly Off :" & objPaySlip.WeeklyOff & vbNewLine & "Paid Holiday :" & objPaySlip.Holiday & vbNewLine & "OT Days:" & objPaySlip.OTDays & vbNewLine & "Ot Hours:" & objPaySlip.OTHours
            ' A failure while reading the logo leaves an empty string, so the row is still added.
            Try
                If ObjEmployee.CompanyLogo Is Nothing Then
                    myRow("CompanyLogo") = ""
                Else
                    myRow("CompanyLogo") = ObjEmployee.CompanyLogo
                End If

            Catch ex As Exception
                myRow("CompanyLogo") = ""
            End Try
            ' The row is added before its earning and deduction cells are filled. The later
            ' assignments still reach the table because myRow is the same row object that was
            ' added.
            TargetDataset.Tables("PayslipDetails").Rows.Add(myRow)

            Dim Index As Integer = 0

            ' Names and amounts are built as parallel line lists, so line n of EarningType matches
            ' line n of EarningAmount. Deductions list PT before PF in both columns, and each list
            ' ends with a line break.
            myRow("EarningType") = "Basic" & vbNewLine & "HRA" & vbNewLine & "DA" & vbNewLine & "Conveyance" & vbNewLine & "OT" & vbNewLine
            myRow("DeductionType") = "TDS" & vbNewLine & "PT" & vbNewLine & "PF" & vbNewLine & "ESIC" & vbNewLine & "LOP" & vbNewLine

            myRow("EarningAmount") = CDbl(objView(0).Item("Basic")) & vbNewLine & CDbl(objView(0).Item("HRA")) & vbNewLine & CDbl(objView(0).Item("DA")) & vbNewLine & CDbl(objView(0).Item("Conveyance")) & vbNewLine & CDbl(objView(0).Item("TotalOT")) & vbNewLine
            myRow("DeductionAmount") = CDbl(objView(0).Item("TDS")) & vbNewLine & CDbl(objView(0).Item("PT")) & vbNewLine & CDbl(objView(0).Item("PF")) & vbNewLine & CDbl(objView(0).Item("ESIC")) & vbNewLine & CDbl(objView(0).Item("TotalLOP")) & vbNewLine

            ' Extra lines are appended in pairs first, then the longer list finishes alone. This
            ' is the same positional rule the payslip rows use, applied to text within one cell.
            While ((objPaySlipDeductableListview.Count > Index) And (objPaySlipEarningListview.Count > Index))

                myRow("EarningType") = myRow("EarningType") & objPaySlipEarningListview(Index).Item("EarningType") & vbNewLine
                myRow("EarningAmount") = myRow("EarningAmount") & CDbl(objPaySlipEarningListview(Index).Item("Amount")) & vbNewLine

                myRow("DeductionType") = myRow("DeductionType") & objPaySlipDeductableListview(Index).Item("DeductionType") & vbNewLine
                myRow("DeductionAmount") = myRow("DeductionAmount") & CDbl(objPaySlipDeductableListview(Index).Item("Amount")) & vbNewLine

                Index += 1
            End While

            If objPaySlipDeductableListview.Count > objPaySlipEarningListview.Count Then
                While (objPaySlipDeductableListview.Count > Index)
                    myRow("DeductionType") = myRow("DeductionType") & objPaySlipDeductableListview(Index).Item("DeductionType") & vbNewLine
                    myRow("DeductionAmount") = myRow("DeductionAmount") & CDbl(objPaySlipDeductableListview(Index).Item("Amount")) & vbNewLine
                    Index += 1
                End While
            Else
                While (objPaySlipEarningListview.Count > Index)

                    myRow("EarningType") = myRow("EarningType") & objPaySlipEarningListview(Index).Item("EarningType") & vbNewLine
                    myRow("EarningAmount") = myRow("EarningAmount") & CDbl(objPaySlipEarningListview(Index).Item("Amount")) & vbNewLine


                    Index += 1
                End While
            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds the full TotalAmount of each loan dated up to ToDate to AdvanceBalance or LoanBalance,
    ''' according to IsSalaryAdvance. It then subtracts every auto-deducted repayment whose month is
    ''' not after FromDate's month. Example: a 12000 loan with three 1000 auto repayments up to that
    ''' month leaves 9000. Both balances accumulate onto the PaySlip passed in.
    ''' </summary>
    Private Sub GetLoanBalanceAndAdvanceBalance(ByRef objPaySlip As eTimeTrackLiteLibrary.Data.Master.PaySlip, ByVal objEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)
        Dim Filter As String = "LoanDate <= #" & CDate(Me.ToDate).ToString("yyyy-MM-dd") & "# and EmployeeId= " & objEmployee.EmployeeId
        Dim objLoanListview As New DataView
        Dim ObjErrorObj As New ErrorObj
        ' The logged-in user's CompanyIdList limits which loans the library returns.
        eTimeTrackLiteLibrary.Manage.LoanManagement.GetLoanListwithFilterExpression(objLoanListview, Filter, Main.objLoginUser.CompanyIdList, ObjErrorObj)

        If objLoanListview.Count > 0 Then
            For l As Integer = 0 To objLoanListview.Count - 1
                Dim LoanId As Integer = objLoanListview(l).Item("LoanId")
                If CBool(objLoanListview(l).Item("IsSalaryAdvance")) Then
                    objPaySlip.AdvanceBalance += CDbl(objLoanListview(l).Item("TotalAmount"))
                Else
                    objPaySlip.LoanBalance += CDbl(objLoanListview(l).Item("TotalAmount"))
                End If
                Dim objLoanRepaymentListview As New DataView
                eTimeTrackLiteLibrary.Manage.LoanRepaymentManagement.GetLoanRepaymentsByLoanId(LoanId, objLoanRepaymentListview, ObjErrorObj)

                ' Repayments not marked IsAutoDeduct never reduce either balance.
                For i As Integer = 0 To objLoanRepaymentListview.Count - 1
                    If objLoanRepaymentListview(i).Item("IsAutoDeduct") Then
                        ' Year and month are joined as text and converted to a Date, which falls
                        ' on day 1 of that month. FromDate gets the same treatment, so the
                        ' comparison is by month only.
                        Dim LoanDeductionDate As Date = objLoanRepaymentListview(i).Item("RepaymentYear") & "-" & objLoanRepaymentListview(i).Item("RepaymentMonth")
                        Dim CurrentDate As Date = CDate(Me.FromDate).Year & "-" & CDate(Me.FromDate).Month
                        If LoanDeductionDate <= CurrentDate Then
                            If CBool(objLoanListview(l).Item("IsSalaryAdvance")) Then
                                objPaySlip.AdvanceBalance -= CDbl(objLoanRepaymentListview(i).Item("TotalAmount"))
                            Else
                                objPaySlip.LoanBalance -= CDbl(objLoanRepaymentListview(i).Item("TotalAmount"))
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Summarises one employee's attendance from FromDate to ToDate into the PaySlip. For the
    ''' attendance-details payslip it also works out yearly leave sanctioned and consumed per leave
    ''' type.
    ''' </summary>
    Public Sub GetAttData(ByVal AttDataset As DataSet, ByVal objLeaveTypeListView As DataView, ByRef objPaySlip As eTimeTrackLiteLibrary.Data.Master.PaySlip, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)

        Dim TotalPresentCount As Double = 0
        Dim TotalAbsentCount As Double = 0
        Dim TotalLeaveDurationCount As Double = 0
        Dim TotalHolidayCount As Integer = 0
        Dim TotalWeeklyOffCount As Integer = 0
        Dim LeaveRecords As String = ""
        Dim TotalOTDays As Integer = 0
        Dim TotalOTMinutes As Integer = 0
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim CurrentDate As Date = Me.FromDate
        Dim PLCount As Double = 0
        Dim CLCount As Double = 0
        Dim SLCount As Double = 0
        Dim OtherLeaveCount As Double = 0
        ' Narrows the attendance table to this employee once; the daily loop below filters a copy
        ' of this view.
        Dim AttView As New DataView(AttDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        ' Walks every calendar day inclusive. A day counts only when exactly one attendance row
        ' exists for it, so days with no row or with duplicate rows add nothing.
        While CurrentDate <= Me.ToDate
            System.Windows.Forms.Application.DoEvents()
            Dim objview As New DataView(AttView.ToTable(), "AttendanceDate=#" & CurrentDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            If objview.Count = 1 Then
                TotalPresentCount += objview(0).Item("Present")
                TotalAbsentCount += objview(0).Item("Absent")
                TotalWeeklyOffCount += objview(0).Item("WeeklyOff")
                TotalLeaveDurationCount += objview(0).Item("LeaveDuration")
                TotalHolidayCount += objview(0).Item("Holiday")
                ' Only PL, CL and SL are counted separately. A row with any other LeaveType,
                ' including a day without leave, adds its LeaveDuration to Other.
                If objview(0).Item("LeaveType") = "PL" Then
                    PLCount += objview(0).Item("LeaveDuration")
                ElseIf objview(0).Item("LeaveType") = "CL" Then
                    CLCount += objview(0).Item("LeaveDuration")
                ElseIf objview(0).Item("LeaveType") = "SL" Then
                    SLCount += objview(0).Item("LeaveDuration")
                Else
                    OtherLeaveCount += objview(0).Item("LeaveDuration")
                End If

                ' A day with positive OverTime counts as one OT day and adds its minutes. For
                ' example, days of 90 and 30 minutes give 2 OT days and 120 minutes, which
                ' ConvertMinuteToProperFormat then formats.
                If objview(0).Item("OverTime") > 0 Then
                    TotalOTDays += 1
                    TotalOTMinutes += objview(0).Item("OverTime")
                End If


            End If
            CurrentDate = DateAdd(DateInterval.Day, 1, CurrentDate)
        End While


        ' The leave summary is a single text line in PL, CL, SL and Other order, with the counts
        ' for this period only.
        LeaveRecords = "PL : " & PLCount & "  CL : " & CLCount & "  SL : " & SLCount & "  Other : " & OtherLeaveCount
        objPaySlip.OTDays = TotalOTDays
        objPaySlip.LeaveRecords = LeaveRecords
        objPaySlip.OTHours = objDateFormat.ConvertMinuteToProperFormat(TotalOTMinutes)
        objPaySlip.DaysWorked = TotalPresentCount
        objPaySlip.Holiday = TotalHolidayCount
        objPaySlip.WeeklyOff = TotalWeeklyOffCount

        ' Sanction and consumption are computed only for this report name, so Form 2A leaves those
        ' PaySlip fields untouched.
        If ReportName = "Generate Payslip With Attendance Details" Then
            Dim objEmployeeLeaveView As New DataView
            Dim ObjErrorObj As New ErrorObj
            Dim PLSanctionCount As Double = 0
            Dim CLSanctionCount As Double = 0
            Dim SLSanctionCount As Double = 0
            Dim OtherLeaveSanctionCount As Double = 0
            Dim PLConsumedCount As Double = 0
            Dim CLConsumedCount As Double = 0
            Dim SLConsumedCount As Double = 0
            Dim OtherLeaveConsumedCount As Double = 0
            ' Leave summary for the calendar year of FromDate; the consumed counts further below
            ' use the attendance year instead.
            eTimeTrackLiteLibrary.Manage.EmployeeLeaveManagement.GetEmployeeLeaveSummary(ObjEmployee.EmployeeId, CDate(Me.FromDate).Year, objEmployeeLeaveView, ObjErrorObj, "")

            ' For each leave type, the employee's own AllowedLeaves is used when a summary row
            ' with the same LeaveTypeId exists. PL, CL and SL are assigned, so a later type with
            ' the same short name overrides an earlier one. All other types are summed into Other.
            For l As Integer = 0 To objLeaveTypeListView.Count - 1
                Dim x As Integer = 0
                While objEmployeeLeaveView.Count <> x
                    If objLeaveTypeListView(l).Item("LeaveTypeId") = objEmployeeLeaveView(x).Item("LeaveTypeId") Then
                        If objLeaveTypeListView(l).Item("LeaveTypeSName") = "PL" Then
                            PLSanctionCount = objEmployeeLeaveView(x).Item("AllowedLeaves")
                        ElseIf objLeaveTypeListView(l).Item("LeaveTypeSName") = "CL" Then
                            CLSanctionCount = objEmployeeLeaveView(x).Item("AllowedLeaves")
                        ElseIf objLeaveTypeListView(l).Item("LeaveTypeSName") = "SL" Then
                            SLSanctionCount = objEmployeeLeaveView(x).Item("AllowedLeaves")
                        Else
                            OtherLeaveSanctionCount += objEmployeeLeaveView(x).Item("AllowedLeaves")
                        End If
                        Exit While
                    End If
                    x += 1
                End While
                ' x equals the count only when no summary row matched, which includes an empty
                ' summary. The type's YearlyLimit is then used if its Gender equals the employee's
                ' or is "All". Otherwise PL, CL or SL is set to zero and Other is left unchanged.
                If x = objEmployeeLeaveView.Count Then
                    If ObjEmployee.Gender = objLeaveTypeListView(l).Item("Gender") Or objLeaveTypeListView(l).Item("Gender") = "All" Then
                        If objLeaveTypeListView(l).Item("LeaveTypeSName") = "PL" Then
                            PLSanctionCount = objLeaveTypeListView(l).Item("YearlyLimit")
                        ElseIf objLeaveTypeListView(l).Item("LeaveTypeSName") = "CL" Then
                            CLSanctionCount = objLeaveTypeListView(l).Item("YearlyLimit")
                        ElseIf objLeaveTypeListView(l).Item("LeaveTypeSName") = "SL" Then
                            SLSanctionCount = objLeaveTypeListView(l).Item("YearlyLimit")
                        Else
                            OtherLeaveSanctionCount += CDbl(objLeaveTypeListView(l).Item("YearlyLimit"))
                        End If
                    Else
                        If objLeaveTypeListView(l).Item("LeaveTypeSName") = "PL" Then
                            PLSanctionCount = 0
                        ElseIf objLeaveTypeListView(l).Item("LeaveTypeSName") = "CL" Then
                            CLSanctionCount = 0
                        ElseIf objLeaveTypeListView(l).Item("LeaveTypeSName") = "SL" Then
                            SLSanctionCount = 0
                        End If
                    End If
                End If
            Next


            Dim objEmpLeaveListView As New DataView
            ' This is the report's FromDate with no time part. It decides whether the attendance
            ' year starting in FromDate's year has begun yet.
            Dim AttDate As Date = CDate(FromDate).Date
            Dim WhereClause As String = ""
            ' The attendance year start is built from the master settings' month and day as text
            ' and then parsed with CDate.
            Dim AttYearStartDate As Date = CDate(CDate(FromDate).Year & "-" & Main.ObjMasterSettings.AttendanceYearStartMonth & "-" & Main.ObjMasterSettings.AttendanceYearStartDate)
            Dim StartYear As String = ""
            ' If FromDate is before this year's start, the window moves back one year. For example,
            ' with the start set to month 4 day 1 and FromDate in month 2, the window starts on day 1
            ' of month 4 of FromDate's year minus one.
            If AttDate < AttYearStartDate Then
                AttYearStartDate = CDate(CDate(FromDate).Year - 1 & "-" & Main.ObjMasterSettings.AttendanceYearStartMonth & "-" & Main.ObjMasterSettings.AttendanceYearStartDate)
            End If
            ' Despite its name, StartYear holds the last day of the attendance year: one year
            ' after the start, minus one day.
            StartYear = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Year, 1, AttYearStartDate)).ToString("yyyy-MM-dd")

            ' The clause matches approved leaves of this employee that start inside the attendance
            ' year, end inside it, or span it completely.
            WhereClause = " ((FromDate >= #" & AttYearStartDate.ToString("yyyy-MM-dd") & "# and "
            WhereClause = WhereClause & " FromDate <= #" & CDate(StartYear).ToString("yyyy-MM-dd") & "#) or "
            WhereClause = WhereClause & " (ToDate >= #" & AttYearStartDate.ToString("yyyy-MM-dd") & "# and "
            WhereClause = WhereClause & " ToDate <= #" & CDate(StartYear).ToString("yyyy-MM-dd") & "# ) or "

            WhereClause = WhereClause & " (FromDate <= #" & AttYearStartDate.ToString("yyyy-MM-dd") & "# and "
            WhereClause = WhereClause & " ToDate >= #" & CDate(StartYear).ToString("yyyy-MM-dd") & "# )) and "

            ' IsApproved is compared with -1, the value the filter treats as approved.
            WhereClause = WhereClause & " IsApproved=-1 and EmployeeId=" & ObjEmployee.EmployeeId

            eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.GetLeaveEntryDetailsWithFilterExperession(objEmpLeaveListView, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, WhereClause, ObjErrorObj, " asc")

            ' For each leave type, every matching entry adds its inclusive day count scaled by
            ' LeaveStatus. HalfDay halves it, QuarterDay quarters it, 3/4Day takes three quarters,
            ' and any other status counts full days. Example: a HalfDay entry covering three days
            ' adds 1.5. Each entry counts its whole span, even when part of it lies outside the
            ' attendance year.
            Dim j As Integer = 0
            If objEmpLeaveListView.Count > 0 Then
                While (objLeaveTypeListView.Count <> j)
                    Dim i As Integer = 0
                    Dim count As Double = 0
                    While (objEmpLeaveListView.Count <> i)
                        If objLeaveTypeListView(j).Item("LeaveTypeId") = objEmpLeaveListView(i).Item("LeaveTypeId") Then
                            If objEmpLeaveListView(i).Item("LeaveStatus") = "HalfDay" Then
                                count += (Math.Abs(DateDiff(DateInterval.Day, objEmpLeaveListView(i).Item("FromDate"), objEmpLeaveListView(i).Item("ToDate"))) + 1) / 2
                            ElseIf objEmpLeaveListView(i).Item("LeaveStatus") = "QuarterDay" Then
                                count += (Math.Abs(DateDiff(DateInterval.Day, objEmpLeaveListView(i).Item("FromDate"), objEmpLeaveListView(i).Item("ToDate"))) + 1) / 4
                            ElseIf objEmpLeaveListView(i).Item("LeaveStatus") = "3/4Day" Then
                                count += (Math.Abs(DateDiff(DateInterval.Day, objEmpLeaveListView(i).Item("FromDate"), objEmpLeaveListView(i).Item("ToDate"))) + 1) * 0.75
                            Else
                                count += Math.Abs(DateDiff(DateInterval.Day, objEmpLeaveListView(i).Item("FromDate"), objEmpLeaveListView(i).Item("ToDate"))) + 1
                            End If

                        End If
                        i += 1
                    End While

                    If objLeaveTypeListView(j).Item("LeaveTypeSName") = "PL" Then
                        PLConsumedCount = count
                    ElseIf objLeaveTypeListView(j).Item("LeaveTypeSName") = "CL" Then
                        CLConsumedCount = count
                    ElseIf objLeaveTypeListView(j).Item("LeaveTypeSName") = "SL" Then
                        SLConsumedCount = count
                    Else
                        OtherLeaveConsumedCount += count
                    End If
                    j += 1
                End While
            Else
                ' With no leave entries, PL, CL and SL consumption become zero and Other keeps its
                ' starting value of zero.
                While (objLeaveTypeListView.Count <> j)

                    If objLeaveTypeListView(j).Item("LeaveTypeSName") = "PL" Then
                        PLConsumedCount = 0
                    ElseIf objLeaveTypeListView(j).Item("LeaveTypeSName") = "CL" Then
                        CLConsumedCount = 0
                    ElseIf objLeaveTypeListView(j).Item("LeaveTypeSName") = "SL" Then
                        SLConsumedCount = 0
                    Else
                        OtherLeaveConsumedCount += 0
                    End If
                    j += 1
                End While
            End If


            ' The figures are stored on the PaySlip, and CreateRowsForPayslip later copies them
            ' onto every row of the employee.
            objPaySlip.PLConsumedCount = PLConsumedCount
            objPaySlip.CLConsumedCount = CLConsumedCount
            objPaySlip.SLConsumedCount = SLConsumedCount
            objPaySlip.OtherLeaveConsumedCount = OtherLeaveConsumedCount
            objPaySlip.PLSanctionCount = PLSanctionCount
            objPaySlip.CLSanctionCount = CLSanctionCount
            objPaySlip.SLSanctionCount = SLSanctionCount
            objPaySlip.OtherLeaveSanctionCount = OtherLeaveSanctionCount
        End If

    End Sub

#Region "Bank Transfer Report"
    ''' <summary>
    ''' Adds one row for each employee whose pay record has PaymentType "Bank Transfer", holding
    ''' bank details and net pay. Net pay is computed the same way as on the payslip, but it is not
    ''' spelled in words. Employees paid in any other way are left out.
    ''' </summary>
    Public Sub Calculate_Bank_Transfer_Statement_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)

        Dim objView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj

        If objView.Count > 0 Then
            Dim PayDetails As New eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails
            PayDetails.EmployeeId = ObjEmployee.EmployeeId
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeePayDetailsByEmployeeId(PayDetails, ObjErrorObj)
            If PayDetails.PaymentType = "Bank Transfer" Then
                Dim objPaySlipDeductableListview As DataView
                Dim objPaySlipEarningListview As DataView
                Dim ncount As Integer
                Dim NetSalary As Double
                Dim PaySlipRecordId As Integer
                Dim Deduction As Double
                Dim Earning As Double

                Earning = CDbl(objView(0).Item("Basic")) + CDbl(objView(0).Item("HRA")) + CDbl(objView(0).Item("DA")) + CDbl(objView(0).Item("Conveyance")) + CDbl(objView(0).Item("TotalOT"))
                Deduction = CDbl(objView(0).Item("TDS")) + CDbl(objView(0).Item("PF")) + CDbl(objView(0).Item("PT")) + CDbl(objView(0).Item("ESIC")) + CDbl(objView(0).Item("TotalLOP"))
                PaySlipRecordId = objView(0).Item("PaySlipRecordId")

                objPaySlipEarningListview = New DataView
                objPaySlipDeductableListview = New DataView

                eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipDeductableListByPaySlipId(objPaySlipDeductableListview, PaySlipRecordId, ObjErrorObj)
                eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipEarningListByPaySlipId(objPaySlipEarningListview, PaySlipRecordId, ObjErrorObj)

                ncount = 0
                While (ncount < objPaySlipEarningListview.Count)
                    Earning = Earning + CDbl(objPaySlipEarningListview(ncount).Item("Amount"))
                    ncount += 1
                End While
                ncount = 0
                While (ncount < objPaySlipDeductableListview.Count)
                    Deduction = Deduction + CDbl(objPaySlipDeductableListview(ncount).Item("Amount"))
                    ncount += 1
                End While
                ' Net pay is rounded to two decimal places only when it is written to the row.
                NetSalary = Earning - Deduction

                Dim myRow As DataRow = TargetDataset.Tables("PayslipDetails").NewRow()
                myRow("EmployeeName") = ObjEmployee.EmployeeName
                myRow("EmployeeCode") = ObjEmployee.EmployeeCode
                myRow("Company") = ObjEmployee.CompanySName
                myRow("Department") = ObjEmployee.DepartmentSName
                myRow("BankName") = PayDetails.BankName
                myRow("BankAccountNumber") = PayDetails.BankAccountNumber
                myRow("NetSalary") = Math.Round(NetSalary, 2)
                Try
                    If ObjEmployee.CompanyLogo Is Nothing Then
                        myRow("CompanyLogo") = ""
                    Else
                        myRow("CompanyLogo") = ObjEmployee.CompanyLogo
                    End If
                Catch ex As Exception
                    myRow("CompanyLogo") = ""
                End Try
                TargetDataset.Tables("PayslipDetails").Rows.Add(myRow)
            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Adds one PayslipDetails row per earning and deduction pair, repeating the employee, pay and
    ''' PaySlip summary fields on each row. Amounts arrive as String, so the callers' Double values
    ''' become text and a blank side is an empty string. PayslipMonthYear comes from FromDate in
    ''' "MMMM yyyy" form: the full month name followed by the year.
    ''' </summary>
    Private Sub CreateRowsForPayslip(ByRef TargetDataset As DataSet, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal objEmployeePayDetails As eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails, ByVal objPayslip As eTimeTrackLiteLibrary.Data.Master.PaySlip, ByVal EarningType As String, ByVal EarningAmount As String, ByVal DeductionType As String, ByVal DeductionAmount As String)
        Dim myRow As DataRow = TargetDataset.Tables("PayslipDetails").NewRow()
        myRow("EmployeeName") = ObjEmployee.EmployeeName
        myRow("EmployeeCode") = ObjEmployee.EmployeeCode
        myRow("Company") = ObjEmployee.CompanySName
        myRow("Department") = ObjEmployee.DepartmentSName
        myRow("EmployementType") = ObjEmployee.EmployementType
        myRow("Location") = ObjEmployee.Location
        myRow("Designation") = ObjEmployee.Designation
        myRow("CompanyAddress") = ObjEmployee.CompanyAddress
        myRow("PayslipMonthYear") = CDate(FromDate).ToString("MMMM yyyy")
        myRow("LOPDays") = objPayslip.LOPDays
        myRow("BankName") = objEmployeePayDetails.BankName
        myRow("BankAccountNumber") = objEmployeePayDetails.BankAccountNumber
        myRow("ESICNumber") = objEmployeePayDetails.ESICNumber
        myRow("PFNumber") = objEmployeePayDetails.PFNumber
        myRow("PANNumber") = objEmployeePayDetails.PANCardNumber
        myRow("EarningType") = EarningType
        myRow("EarningAmount") = EarningAmount
        myRow("DeductionType") = DeductionType
        myRow("DeductionAmount") = DeductionAmount
        myRow("TotalDeductions") = objPayslip.TotalDeductions
        myRow("TotalEarnings") = objPayslip.TotalEarnings
        myRow("NetSalary") = objPayslip.NetSalary
        myRow("NetSalaryInWords") = objPayslip.NetsalaryinWords
        ' Attendance, leave and loan fields hold whatever the caller filled. The plain payslip
        ' path never fills them, so those rows carry the PaySlip's initial values.
        myRow("DaysWorked") = objPayslip.DaysWorked
        myRow("Holidays") = objPayslip.Holiday
        myRow("WeeklyOff") = objPayslip.WeeklyOff

        '' Add Holiday /Weeklyoff/ OT details 
        myRow("LeaveRecords") = objPayslip.LeaveRecords
        myRow("OTDays") = objPayslip.OTDays
        myRow("OTHours") = objPayslip.OTHours

        myRow("PLSanctionCount") = objPayslip.PLSanctionCount
        myRow("PLConsumedCount") = objPayslip.PLConsumedCount
        myRow("CLConsumedCount") = objPayslip.CLConsumedCount
        myRow("CLSanctionCount") = objPayslip.CLSanctionCount
        myRow("SLConsumedCount") = objPayslip.SLConsumedCount
        myRow("SLSanctionCount") = objPayslip.SLSanctionCount
        myRow("OtherLeaveConsumedCount") = objPayslip.OtherLeaveConsumedCount
        myRow("OtherLeaveSanctionCount") = objPayslip.OtherLeaveSanctionCount
        myRow("LoanBalance") = objPayslip.LoanBalance
        myRow("AdvanceBalance") = objPayslip.AdvanceBalance

        ' A failure while reading the logo leaves an empty string, so the row is still added.
        Try
            If ObjEmployee.CompanyLogo Is Nothing Then
                myRow("CompanyLogo") = ""
            Else
                myRow("CompanyLogo") = ObjEmployee.CompanyLogo
            End If

        Catch ex As Exception
            myRow("CompanyLogo") = ""
        End Try
        TargetDataset.Tables("PayslipDetails").Rows.Add(myRow)

    End Sub

    ''' <summary>
    ''' Differs from CreateRowsForPayslip in two ways: it takes the month label from the PaySlip's
    ''' PaySlipDate, and it writes the fixed components as columns. The flag i either fills those
    ''' columns (0) or zeroes them (any other value).
    ''' </summary>
    Private Sub CreateRowsForYearlyPayDetails(ByRef TargetDataset As DataSet, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal objEmployeePayDetails As eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails, ByVal objPayslip As eTimeTrackLiteLibrary.Data.Master.PaySlip, ByVal EarningType As String, ByVal EarningAmount As String, ByVal DeductionType As String, ByVal DeductionAmount As String, ByVal IsEarningTaxable As String, ByVal IsDeductionTaxable As String, Optional ByVal i As Integer = 1)
        Dim myRow As DataRow = TargetDataset.Tables("PayslipDetails").NewRow()
        If i = 0 Then

            myRow("Basic") = objPayslip.Basic
            myRow("HRA") = objPayslip.HRA
            myRow("DA") = objPayslip.DA
            myRow("TotalOT") = objPayslip.TotalOT
            myRow("Conveyance") = objPayslip.Conveyance
            myRow("TDS") = objPayslip.TDS
            myRow("TotalLOP") = objPayslip.TotalLOP
            myRow("PF") = objPayslip.PF
            myRow("PT") = objPayslip.PT
            myRow("ESIC") = objPayslip.ESIC
            myRow("TotalDeductions") = objPayslip.TotalDeductions
            myRow("TotalEarnings") = objPayslip.TotalEarnings
            myRow("NetSalary") = objPayslip.NetSalary
        Else
            myRow("Basic") = 0
            myRow("HRA") = 0
            myRow("DA") = 0
            myRow("TotalOT") = 0
            myRow("Conveyance") = 0
            myRow("TDS") = 0
            myRow("TotalLOP") = 0
            myRow("PF") = 0
            myRow("PT") = 0
            myRow("ESIC") = 0
            myRow("TotalDeductions") = 0
            myRow("TotalEarnings") = 0
            myRow("NetSalary") = 0
        End If


        myRow("EmployeeName") = ObjEmployee.EmployeeName
        myRow("EmployeeCode") = ObjEmployee.EmployeeCode
        myRow("Company") = ObjEmployee.CompanySName
        myRow("Department") = ObjEmployee.DepartmentSName
        myRow("EmployementType") = ObjEmployee.EmployementType
        myRow("Location") = ObjEmployee.Location
        myRow("Designation") = ObjEmployee.Designation
        myRow("CompanyAddress") = ObjEmployee.CompanyAddress
        myRow("PayslipMonthYear") = objPayslip.PaySlipDate
        myRow("LOPDays") = objPayslip.LOPDays
        myRow("BankName") = objEmployeePayDetails.BankName
        myRow("BankAccountNumber") = objEmployeePayDetails.BankAccountNumber
        myRow("ESICNumber") = objEmployeePayDetails.ESICNumber
        myRow("PFNumber") = objEmployeePayDetails.PFNumber
        myRow("PANNumber") = objEmployeePayDetails.PANCardNumber
        myRow("EarningType") = EarningType
        myRow("EarningAmount") = EarningAmount
        ' Taxable flags arrive as strings: the callers pass CBool results, which become "True" or
        ' "False", or an empty string for a blank side.
        myRow("IsEarningTaxable") = IsEarningTaxable
        myRow("DeductionType") = DeductionType
        myRow("DeductionAmount") = DeductionAmount
        myRow("IsDeductionTaxable") = IsDeductionTaxable
        myRow("NetSalaryInWords") = objPayslip.NetsalaryinWords
        myRow("DaysWorked") = objPayslip.DaysWorked
        myRow("Holidays") = objPayslip.Holiday
        myRow("WeeklyOff") = objPayslip.WeeklyOff

        '' Add Holiday /Weeklyoff/ OT details 
        myRow("LeaveRecords") = objPayslip.LeaveRecords
        myRow("OTDays") = objPayslip.OTDays
        myRow("OTHours") = objPayslip.OTHours

        myRow("PLSanctionCount") = objPayslip.PLSanctionCount
        myRow("PLConsumedCount") = objPayslip.PLConsumedCount
        myRow("CLConsumedCount") = objPayslip.CLConsumedCount
        myRow("CLSanctionCount") = objPayslip.CLSanctionCount
        myRow("SLConsumedCount") = objPayslip.SLConsumedCount
        myRow("SLSanctionCount") = objPayslip.SLSanctionCount
        myRow("OtherLeaveConsumedCount") = objPayslip.OtherLeaveConsumedCount
        myRow("OtherLeaveSanctionCount") = objPayslip.OtherLeaveSanctionCount
        myRow("LoanBalance") = objPayslip.LoanBalance
        myRow("AdvanceBalance") = objPayslip.AdvanceBalance

        Try
            If ObjEmployee.CompanyLogo Is Nothing Then
                myRow("CompanyLogo") = ""
            Else
                myRow("CompanyLogo") = ObjEmployee.CompanyLogo
            End If

        Catch ex As Exception
            myRow("CompanyLogo") = ""
        End Try
        TargetDataset.Tables("PayslipDetails").Rows.Add(myRow)

    End Sub

    ''' <summary>
    ''' Builds one flat row per employee from the first matching payslip row. It holds every fixed
    ''' component, the employer PF and ESIC contributions, and the OT and LOP inputs and totals. The
    ''' monthly statutory, OT and LOP layouts each read their own columns from it.
    ''' </summary>
    Public Sub Calculate_Payroll_Details__report(ByVal SourceDataset As DataSet, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)

        Dim objView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj

        If objView.Count > 0 Then
            Dim myRow As DataRow = TargetDataset.Tables("PayslipDetails").NewRow()
            myRow("EmployeeName") = ObjEmployee.EmployeeName
            myRow("EmployeeCode") = ObjEmployee.EmployeeCode
            myRow("Company") = ObjEmployee.CompanySName
            myRow("Department") = ObjEmployee.DepartmentSName
            myRow("EmployementType") = ObjEmployee.EmployementType
            myRow("Location") = ObjEmployee.Location
            myRow("Designation") = ObjEmployee.Designation
            myRow("CompanyAddress") = ObjEmployee.CompanyAddress


            myRow("Basic") = CDbl(objView(0).Item("Basic"))
            myRow("HRA") = CDbl(objView(0).Item("HRA"))
            myRow("DA") = CDbl(objView(0).Item("DA"))
            myRow("Conveyance") = CDbl(objView(0).Item("Conveyance"))
            myRow("TDS") = CDbl(objView(0).Item("TDS"))
            myRow("PT") = CDbl(objView(0).Item("PT"))
            myRow("PF") = CDbl(objView(0).Item("PF"))
            myRow("ESIC") = CDbl(objView(0).Item("ESIC"))
            myRow("PFEmployerContribution") = CDbl(objView(0).Item("PFEmployerContribution"))
            myRow("ESICEmployerContribution") = CDbl(objView(0).Item("ESICEmployerContribution"))
            myRow("OTHours") = objView(0).Item("OTHours")
            myRow("OTPerHour") = CDbl(objView(0).Item("OTPerHour"))
            myRow("TotalOT") = CDbl(objView(0).Item("TotalOT"))
            myRow("LOPPerDay") = CDbl(objView(0).Item("LOPPerDay"))
            myRow("AbsentDays") = CDbl(objView(0).Item("AbsentDays"))
            myRow("LWOPDays") = CDbl(objView(0).Item("LWOPDays"))
            myRow("TotalLOP") = CDbl(objView(0).Item("TotalLOP"))

            Try
                If ObjEmployee.CompanyLogo Is Nothing Then
                    myRow("CompanyLogo") = ""
                Else
                    myRow("CompanyLogo") = ObjEmployee.CompanyLogo
                End If

            Catch ex As Exception
                myRow("CompanyLogo") = ""
            End Try
            TargetDataset.Tables("PayslipDetails").Rows.Add(myRow)
        End If
    End Sub

#End Region
#Region "Populate and Generate Reimbursement and Loan Report "

    ''' <summary>
    ''' Adds one LoanDetails row for every loan of the employee found by the loan loader. Paid and
    ''' balance amounts are worked out from the loan's repayments up to ToDate's month.
    ''' </summary>
    Public Sub Calculate_LoanDetails_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)
        Dim objView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj
        Dim rowindex As Integer

        For rowindex = 0 To objView.Count - 1 Step 1
            Dim myRow As DataRow = TargetDataset.Tables("LoanDetails").NewRow()
            myRow("EmployeeName") = ObjEmployee.EmployeeName
            myRow("EmployeeCode") = ObjEmployee.EmployeeCode
            myRow("Company") = ObjEmployee.CompanySName.Trim
            myRow("Department") = ObjEmployee.DepartmentSName.Trim

            ' LoanId links the loan to its repayment list, which is read below.
            Dim LoanId As Integer = objView(rowindex).Item("LoanId")
            myRow("LoanType") = CStr(objView(rowindex).Item("LoanType"))
            myRow("LoanDate") = CDate(objView(rowindex).Item("LoanDate")).ToString("dd MMM yyyy")
            myRow("LoanAmount") = CDbl(objView(rowindex).Item("LoanAmount"))
            ' The rate is stored as display text with a per-annum suffix, so the column is not
            ' numeric.
            myRow("InterestRate") = CDbl(objView(rowindex).Item("InterestRate")) & "% (P.a.)"
            myRow("PrincipalAmount") = CDbl(objView(rowindex).Item("TotalAmount"))

            Dim objLoanRepaymentListview As New DataView
            eTimeTrackLiteLibrary.Manage.LoanRepaymentManagement.GetLoanRepaymentsByLoanId(LoanId, objLoanRepaymentListview, ObjErrorObj)
            Dim AmountPaid As Double = 0.0

            ' An error while reading repayments shows a message and stops this employee's
            ' remaining loans. Rows already added for earlier loans stay, and the loop over other
            ' employees continues.
            If (ObjErrorObj.Message <> "") Then
                MessageBox.Show(ObjErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim index As Integer
            For index = 0 To objLoanRepaymentListview.Count - 1
                If objLoanRepaymentListview(index).Item("IsAutoDeduct") Then
                    ' A repayment counts as paid when it is auto-deducted and its year is before
                    ' ToDate's year, or is the same year with a month up to ToDate's month.
                    ' Example: principal 10000 with 2000 repayments in three months, two of them
                    ' by ToDate's month, gives AmountPaid 4000 and BalanceAmount 6000.
                    If objLoanRepaymentListview(index).Item("RepaymentYear") < CDate(ToDate).Year Or (objLoanRepaymentListview(index).Item("RepaymentYear") = CDate(ToDate).Year And objLoanRepaymentListview(index).Item("RepaymentMonth") <= CDate(ToDate).Month) Then
                        AmountPaid += CDbl(objLoanRepaymentListview(index).Item("TotalAmount"))
                    End If
                End If
            Next
            myRow("AmountPaid") = AmountPaid
            myRow("BalanceAmount") = CDbl(myRow("PrincipalAmount")) - CDbl(myRow("AmountPaid"))

            Try
                If ObjEmployee.CompanyLogo Is Nothing Then
                    myRow("CompanyLogo") = ""
                Else
                    myRow("CompanyLogo") = ObjEmployee.CompanyLogo
                End If

            Catch ex As Exception
                myRow("CompanyLogo") = ""
            End Try
            TargetDataset.Tables("LoanDetails").Rows.Add(myRow)
        Next
    End Sub

    ''' <summary>
    ''' Copies each of the employee's reimbursement rows into ReimbursementDetails. Dates are
    ''' reformatted to "dd MMM yyyy", and reason, remarks and amount are converted to their column
    ''' types.
    ''' </summary>
    Public Sub Calculate_ReimbrusementDetails_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As PayrollDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)
        Dim objView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim ObjErrorObj As New ErrorObj
        Dim rowindex As Integer

        For rowindex = 0 To objView.Count - 1 Step 1
            Dim myRow As DataRow = TargetDataset.Tables("ReimbursementDetails").NewRow()
            myRow("EmployeeName") = ObjEmployee.EmployeeName
            myRow("EmployeeCode") = ObjEmployee.EmployeeCode
            myRow("Company") = ObjEmployee.CompanySName
            myRow("Department") = ObjEmployee.DepartmentSName
            myRow("ReimbursementReason") = CStr(objView(rowindex).Item("ReimbursementReason"))
            myRow("ReimbursementDate") = CDate(objView(rowindex).Item("ReimbursementDate")).ToString("dd MMM yyyy")
            ' CBool, CStr and CDbl throw on DBNull, so these source columns must be filled.
            myRow("IsApproved") = CBool(objView(rowindex).Item("IsApproved"))
            myRow("Remarks") = CStr(objView(rowindex).Item("Remarks"))
            myRow("ReimbursementAmount") = CDbl(objView(rowindex).Item("ReimbursementAmount"))

            Try
                If ObjEmployee.CompanyLogo Is Nothing Then
                    myRow("CompanyLogo") = ""
                Else
                    myRow("CompanyLogo") = ObjEmployee.CompanyLogo
                End If

            Catch ex As Exception
                myRow("CompanyLogo") = ""
            End Try

            TargetDataset.Tables("ReimbursementDetails").Rows.Add(myRow)
        Next

    End Sub
#End Region

''' <summary>
''' Adds the header row bound as PayrollDetails_ReportDetails. Each loader calls it once, after its
''' employee loop and before binding.
''' </summary>
Private Sub GetReportDetails(ByRef TargetDataset As PayrollDetails)
    Dim myRow As DataRow
    If TargetDataset.Tables("ReportDetails").Columns.Count = 0 Then
        Dim dtReportDetails As New DataTable
        dtReportDetails.Columns.Add("ReportName")
        dtReportDetails.Columns.Add("FromDate")
        dtReportDetails.Columns.Add("ToDate")
        dtReportDetails.Columns.Add("PrintDate")
        dtReportDetails.Columns.Add("UserName")
        dtReportDetails.Columns.Add("UserRole")
        dtReportDetails.TableName = "AttendanceDetails_ReportDetails"
        TargetDataset.Tables.Add("ReportDetails")
    End If

    myRow = TargetDataset.Tables("ReportDetails").NewRow()
    ' The period dates are parsed with CDate and written as "MMM dd yyyy" text.
    myRow("FromDate") = CDate(FromDate).ToString("MMM dd yyyy")
    myRow("ToDate") = CDate(ToDate).ToString("MMM dd yyyy")

    ' The report title is the name alone, or the name followed by ReportType in parentheses, for
    ' example "Monthly PF Report (X)" when ReportType is "X".
    If ReportType = "" Then
        myRow("ReportName") = ReportName
    Else
        myRow("ReportName") = ReportName & " (" & ReportType & ")"
    End If
    ' The print stamp uses the local clock in 24-hour form.
    myRow("PrintDate") = Now.ToString("MMM dd yyyy HH:mm")

    ' Login and role come from the shared logged-in user object, so a user must be logged in
    ' before any report is built.
    myRow("UserName") = Main.objLoginUser.Login
    myRow("UserRole") = Main.objLoginUser.RoleName
    TargetDataset.Tables("ReportDetails").Rows.Add(myRow)
End Sub

    ''' <summary>
    ''' Requires rptViewer to have been built by a loader; the callers reach this only after their
    ''' row check finds data. BringToFront puts the viewer above any other controls, docking makes
    ''' it fill the enlarged form, and RefreshReport renders the local report from the bound data
    ''' sources.
    ''' </summary>
    Private Sub GenerateReport()
        Me.Controls.Add(rptViewer)
        Me.Width = 900
        Me.Height = 700
        Me.Top = 90
        Me.Left = 50
        rptViewer.BringToFront()
        rptViewer.Dock = DockStyle.Fill
        Me.MaximizeBox = True
        Me.MinimizeBox = True

        rptViewer.RefreshReport()
        rptViewer.Show()

    End Sub

End Class
