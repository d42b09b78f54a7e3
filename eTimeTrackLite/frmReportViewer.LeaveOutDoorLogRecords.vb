' Builds three kinds of report in the report viewer form: leave entries, outdoor entries, and
' several log-record layouts. Each Generate_ method reads the shared form state (FromDate, ToDate,
' FilterExpression, ReportType or ReportName, objEmployeeList). It fills ObjSourceDataset through
' ReportManagement and expands the rows for each employee into a new AttendanceDetails dataset. It
' then binds named tables of that dataset to a fresh ReportViewer, chooses an rdlc file and calls
' GenerateReport. The two Calculate helpers walk every day from FromDate to ToDate inclusive and
' add an AttendanceLog row only on days covered by exactly one entry. When a load error is
' reported or nothing is found, the methods show a message box and close the form instead of
' rendering.
#Region "Imports"

Imports System.Data.Odbc
Imports System.IO.File
Imports System.Security.Cryptography
Imports Microsoft.Reporting.WinForms
Imports eTimeTrackLiteLibrary

#End Region

Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Reports Generation"

    ''' <summary>
    ''' Produces the leave report: narrows FilterExpression, loads the leave entries, turns them
    ''' into one AttendanceLog row per employee per covered day, then binds AttendanceLog,
    ''' ReportDetails and Dates to LeaveEntriesReport.rdlc.
    ''' </summary>
    Private Sub Generate_Leave_Entries_Report()
        Dim objEmpList As New ArrayList
        Dim objEmployee As New Data.Master.Employee
        Dim objError As Data.Common.ErrorObj
        Dim AttendanceDetails As New AttendanceDetails
        Dim i As Integer = 0
        objError = New Data.Common.ErrorObj()
        Dim DiffDays As Integer = DateDiff(DateInterval.Day, CDate(FromDate), CDate(ToDate))
        ' Stops before any query when no employees are selected; Exit Sub after Close keeps the
        ' remaining steps from running on a closing form.
        If objEmployeeList.Count < 1 Then
            MessageBox.Show(" No Employee Exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        ' The date-range clause goes in first so that the approval test below is appended after
        ' it.
        FilterExpression = DatewiseFilterExpressionwithFromDateAndTodate(FilterExpression, CDate(FromDate), CDate(ToDate))
        ' When the filter already has text, the approval test is joined with "and"; otherwise it
        ' stands alone. For example, "Approved" with an empty filter gives " IsApproved=-1". Any
        ' other ReportType adds no approval test, so both approved and unapproved entries are
        ' loaded.
        If ReportType = "Approved" Then
            If FilterExpression <> "" Then
                FilterExpression = FilterExpression & "and IsApproved=-1"
            Else
                FilterExpression = FilterExpression & " IsApproved=-1"
            End If
        ElseIf ReportType = "Not Approved" Then
            If FilterExpression <> "" Then
                FilterExpression = FilterExpression & "and IsApproved=0"
            Else
                FilterExpression = FilterExpression & " IsApproved=0"
            End If
        End If


        ' Failures come back as text in objError.Message rather than as an exception, which is why
        ' the message is tested right after the call.
        Manage.ReportManagement.GetLeaveEntryDetailsWithFilterExperession(FilterExpression, objError, ObjSourceDataset)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        Else
            ' Only the first table is tested because CalculateLeaveEntriesDetails reads only
            ' dsSource.Tables(0).
            If ObjSourceDataset.Tables(0).Rows.Count > 0 Then
                ' Every selected employee appends rows to the same AttendanceDetails, so the
                ' report lists employees in objEmployeeList order; employees with no entries add
                ' nothing.
                While i < objEmployeeList.Count
                    CalculateLeaveEntriesDetails(objEmployeeList(i), CDate(FromDate), CDate(ToDate), ObjSourceDataset, AttendanceDetails)
                    i = i + 1
                End While

                ' Receives the same inclusive range and the AttendanceDetails dataset whose Dates
                ' table is bound to the report below.
                getAttendanceDates(CDate(FromDate), CDate(ToDate), AttendanceDetails)

                ' Runs before binding because the ReportDetails table handed to the report is read
                ' from this same dataset.
                GetReportDetails(AttendanceDetails)
                ' A new viewer is created on every run, so no data sources or parameters carry
                ' over from an earlier report.
                rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
                ' Lets the local report load images from outside its definition; without it, such
                ' images are not rendered.
                rptViewer.LocalReport.EnableExternalImages = True


                Dim rptSourceDataSource As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
                ' Each data source name must match a dataset name in the rdlc, or that dataset
                ' stays unbound and rendering fails.
                rptSourceDataSource.Name = "AttendanceDetails_AttendanceLog"
                rptSourceDataSource.Value = AttendanceDetails.Tables("AttendanceLog")


                Dim rptDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
                rptDataSource3.Name = "AttendanceDetails_ReportDetails"
                rptDataSource3.Value = AttendanceDetails.Tables("ReportDetails")

                Dim rptDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
                rptDataSource4.Name = "AttendanceDetails_Dates"
                rptDataSource4.Value = AttendanceDetails.Tables("Dates")


                ' Clearing first guarantees the viewer holds only the three sources added below.
                rptViewer.LocalReport.DataSources.Clear()
                rptViewer.LocalReport.DataSources.Add(rptDataSource3)
                rptViewer.LocalReport.DataSources.Add(rptSourceDataSource)
                rptViewer.LocalReport.DataSources.Add(rptDataSource4)
                Dim paramList As New List(Of ReportParameter)()
                Dim _showReportLogo As New ReportParameter("ShowLogo", ShowCompanyLogo)
                paramList.Add(_showReportLogo)
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports" & "\LeaveEntriesReport.rdlc"
                ' Parameters are set after ReportPath because LocalReport checks them against the
                ' loaded report definition, which must declare a ShowLogo parameter.
                rptViewer.LocalReport.SetParameters(paramList)
                GenerateReport()
            Else
                ' The query succeeded but returned no leave rows for the filter and range.
                MessageBox.Show("No LeaveEntries exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Produces the outdoor report in the same steps as the leave report: it uses the outdoor query
    ''' and CalculateOutDoorEntriesDetails and renders OutDoorEntriesReport.rdlc.
    ''' </summary>
    Private Sub Generate_OutDoor_Entries_Report()
        Dim objEmpList As New ArrayList
        Dim objEmployee As New Data.Master.Employee
        Dim objError As Data.Common.ErrorObj
        Dim AttendanceDetails As New AttendanceDetails
        Dim i As Integer = 0
        objError = New Data.Common.ErrorObj()
        Dim DiffDays As Integer = DateDiff(DateInterval.Day, CDate(FromDate), CDate(ToDate))
        If objEmployeeList.Count < 1 Then
            MessageBox.Show(" No Employee Exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        FilterExpression = DatewiseFilterExpressionwithFromDateAndTodate(FilterExpression, CDate(FromDate), CDate(ToDate))
        ' Uses the same approval rule as the leave report: -1 for "Approved", 0 for "Not
        ' Approved", and no approval test for any other ReportType.
        If ReportType = "Approved" Then
            If FilterExpression <> "" Then
                FilterExpression = FilterExpression & "and IsApproved=-1"
            Else
                FilterExpression = FilterExpression & " IsApproved=-1"
            End If
        ElseIf ReportType = "Not Approved" Then
            If FilterExpression <> "" Then
                FilterExpression = FilterExpression & "and IsApproved=0"
            Else
                FilterExpression = FilterExpression & " IsApproved=0"
            End If
        End If


        ' Writes into the shared ObjSourceDataset; failures are reported through objError.Message.
        Manage.ReportManagement.GetOutDoorEntryDetailsWithFilterExperession(FilterExpression, objError, ObjSourceDataset)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        Else
            If ObjSourceDataset.Tables(0).Rows.Count > 0 Then
                While i < objEmployeeList.Count
                    ' Each employee's covered days are appended to the same AttendanceLog table.
                    CalculateOutDoorEntriesDetails(objEmployeeList(i), CDate(FromDate), CDate(ToDate), ObjSourceDataset, AttendanceDetails)
                    i = i + 1
                End While

                getAttendanceDates(CDate(FromDate), CDate(ToDate), AttendanceDetails)

                GetReportDetails(AttendanceDetails)
                rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
                rptViewer.LocalReport.EnableExternalImages = True


                Dim rptSourceDataSource As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
                rptSourceDataSource.Name = "AttendanceDetails_AttendanceLog"
                rptSourceDataSource.Value = AttendanceDetails.Tables("AttendanceLog")

                Dim rptDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
                rptDataSource3.Name = "AttendanceDetails_ReportDetails"
                rptDataSource3.Value = AttendanceDetails.Tables("ReportDetails")


                Dim rptDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
                rptDataSource4.Name = "AttendanceDetails_Dates"
                rptDataSource4.Value = AttendanceDetails.Tables("Dates")


                rptViewer.LocalReport.DataSources.Clear()
                rptViewer.LocalReport.DataSources.Add(rptDataSource3)
                rptViewer.LocalReport.DataSources.Add(rptSourceDataSource)
                rptViewer.LocalReport.DataSources.Add(rptDataSource4)
                Dim paramList As New List(Of ReportParameter)()
                Dim _showReportLogo As New ReportParameter("ShowLogo", ShowCompanyLogo)
                paramList.Add(_showReportLogo)
                ' The data source names match those of the leave report, so this rdlc must declare
                ' the same three datasets.
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports" & "\OutDoorEntriesReport.rdlc"
                rptViewer.LocalReport.SetParameters(paramList)
                GenerateReport()
            Else
                MessageBox.Show("No OutDoor Entries exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' For one employee, writes a row for each day in the inclusive range that falls inside exactly
    ''' one of that employee's leave entries. For example, an entry from day 3 to day 5 with a range
    ''' of day 1 to day 6 yields rows for days 3, 4 and 5. dsTarget must already contain an
    ''' AttendanceLog table with the columns assigned below.
    ''' </summary>
    Private Sub CalculateLeaveEntriesDetails(ByVal objEmployee As Data.Master.Employee, ByVal FromDate As Date, ByVal Todate As Date, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        ' Limits the source rows to this employee; the filter is built from EmployeeId as a bare
        ' value, so it is compared as a number.
        Dim DistinctAttendanceView As DataView = New DataView(dsSource.Tables(0), "EmployeeId=" & CStr(objEmployee.EmployeeId), "", DataViewRowState.CurrentRows)
        ' Employees with no entries are skipped without walking the dates.
        If DistinctAttendanceView.Count > 0 Then
            Dim dtDistinctAttendance As DataTable
            Dim dtAttendanceView As DataView
            Dim dtAttendanceRow As DataRow
            Dim dtrLeaveStatus As String
            Dim tmpDate As Date = FromDate
            While tmpDate <= Todate
                dtDistinctAttendance = DistinctAttendanceView.ToTable
                ' In a DataView filter, # delimits a date literal, and the yyyy-MM-dd text keeps
                ' the literal independent of the current culture; the test keeps each entry whose
                ' span contains tmpDate.
                dtAttendanceView = New DataView(dtDistinctAttendance, " FromDate<=#" & tmpDate.ToString("yyyy-MM-dd") & "# and ToDate>=#" & tmpDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                ' A day with no covering entry, or with two or more overlapping entries, gets no
                ' row.
                If dtAttendanceView.Count = 1 Then
                    dtAttendanceRow = dsTarget.Tables("AttendanceLog").NewRow()
                    dtAttendanceRow("EmployeeCode") = objEmployee.EmployeeCode
                    dtAttendanceRow("EmployeeName") = objEmployee.EmployeeName
                    dtAttendanceRow("Department") = objEmployee.DepartmentSName
                    dtAttendanceRow("Company") = objEmployee.CompanySName
                    dtAttendanceRow("CompanyLogo") = objEmployee.CompanyLogo
                    dtrLeaveStatus = CStr(dtAttendanceView.Item(0).Item("LeaveStatus"))
                    ' LeaveStatus sets the LeaveType text: FullDay shows the short leave name
                    ' alone, and the partial statuses prefix it with ½, ¼ or ¾. Any other status
                    ' leaves LeaveType unassigned.
                    If dtrLeaveStatus = "FullDay" Then
                        dtAttendanceRow("LeaveType") = dtAttendanceView.Item(0).Item("LeaveTypeSName")
                    ElseIf dtrLeaveStatus = "HalfDay" Then
                        dtAttendanceRow("LeaveType") = "½" & dtAttendanceView.Item(0).Item("LeaveTypeSName")
                    ElseIf dtrLeaveStatus = "QuarterDay" Then
                        dtAttendanceRow("LeaveType") = "¼" & dtAttendanceView.Item(0).Item("LeaveTypeSName")
                    ElseIf dtrLeaveStatus = "3/4Day" Then
                        dtAttendanceRow("LeaveType") = "¾" & dtAttendanceView.Item(0).Item("LeaveTypeSName")
                    End If
                    ' CBool turns the stored flag into a Boolean: 0 becomes False and any other
                    ' number becomes True.
                    dtAttendanceRow("IsApproved") = CBool(dtAttendanceView.Item(0).Item("IsApproved"))
                    dtAttendanceRow("ApprovedBy") = dtAttendanceView.Item(0).Item("ApprovedBy")
                    dtAttendanceRow("LeaveRemarks") = dtAttendanceView.Item(0).Item("LeaveRemarks")
                    ' The date is stored as text such as 05-Jan form with the year, so the report
                    ' receives a formatted string rather than a Date.
                    dtAttendanceRow("AttendanceDate") = tmpDate.ToString("dd-MMM-yyyy")
                    dsTarget.Tables("AttendanceLog").Rows.Add(dtAttendanceRow)
                End If
                ' Adding one day at a time with the loop test tmpDate <= Todate makes the end date
                ' inclusive.
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
            End While
        End If
    End Sub
    ''' <summary>
    ''' Works like CalculateLeaveEntriesDetails: one row per day covered by exactly one of the
    ''' employee's outdoor entries. It copies the entry's Duration and SpecialEntriesRemarks into
    ''' OutdoorDuration and OutdoorRemarks and applies no leave-status prefix.
    ''' </summary>
    Private Sub CalculateOutDoorEntriesDetails(ByVal objEmployee As Data.Master.Employee, ByVal FromDate As Date, ByVal Todate As Date, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim tmpDate As Date = FromDate
        Dim DistinctAttendanceView As DataView = New DataView(dsSource.Tables(0), "EmployeeId=" & CStr(objEmployee.EmployeeId), "", DataViewRowState.CurrentRows)
        If DistinctAttendanceView.Count > 0 Then
            Dim dtDistinctAttendance As DataTable
            Dim dtAttendanceView As DataView
            Dim dtAttendanceRow As DataRow
            While tmpDate <= Todate
                dtDistinctAttendance = DistinctAttendanceView.ToTable
                ' Uses the same culture-independent # date literals and inclusive span test as the
                ' leave version.
                dtAttendanceView = New DataView(dtDistinctAttendance, "FromDate<=#" & tmpDate.ToString("yyyy-MM-dd") & "# and ToDate>=#" & tmpDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                ' Days with zero or several overlapping outdoor entries are skipped.
                If dtAttendanceView.Count = 1 Then
                    dtAttendanceRow = dsTarget.Tables("AttendanceLog").NewRow()
                    dtAttendanceRow("EmployeeCode") = objEmployee.EmployeeCode
                    dtAttendanceRow("EmployeeName") = objEmployee.EmployeeName
                    dtAttendanceRow("Department") = objEmployee.DepartmentSName
                    dtAttendanceRow("Company") = objEmployee.CompanySName
                    dtAttendanceRow("OutdoorDuration") = dtAttendanceView.Item(0).Item("Duration")
                    dtAttendanceRow("IsApproved") = CBool(dtAttendanceView.Item(0).Item("IsApproved"))
                    dtAttendanceRow("ApprovedBy") = dtAttendanceView.Item(0).Item("ApprovedBy")
                    dtAttendanceRow("OutdoorRemarks") = dtAttendanceView.Item(0).Item("SpecialEntriesRemarks")
                    dtAttendanceRow("AttendanceDate") = tmpDate.ToString("dd-MMM-yyyy")
                    dtAttendanceRow("CompanyLogo") = objEmployee.CompanyLogo
                    dsTarget.Tables("AttendanceLog").Rows.Add(dtAttendanceRow)
                End If
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
            End While
        End If
    End Sub
    ''' <summary>
    ''' Builds the log-record family of reports, which share the LogRecords and ReportDetails
    ''' tables. The data comes from ReportName, and the layout comes from ReportName first and then
    ''' ReportType.
    ''' </summary>
    Sub Generate_LogRecords_Report()
        Dim i As Integer = 0
        Dim objError As New Data.Common.ErrorObj
        Dim AttendanceDetails As New AttendanceDetails
        Dim objEmployee As New Data.Master.Employee
        Dim rptSourceDataSource As Microsoft.Reporting.WinForms.ReportDataSource
        Dim rptDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource
        ' The random check report builds its rows straight from the employee list and date range,
        ' without the ReportManagement query used by the other layouts.
        If ReportName = "Random Check Report" Then
            Calculate_Random_Check(AttendanceDetails, CDate(FromDate), CDate(ToDate), objEmployeeList)
        Else
            ' Called before the query so that the query reads a FilterExpression set for the
            ' current range.
            DateWiseFilterExpression()
            Manage.ReportManagement.GetEmployeeLogDetailsByDatasset(ObjSourceDataset, FilterExpression, objError, FromDate, ToDate, " Asc")
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' "Log Records Report" processes the whole dataset in one call; the other names
            ' process it once per selected employee.
            If ReportName = "Log Records Report" Then
                Calculate_Basic_LogReportNew(ObjSourceDataset, AttendanceDetails)
            Else
                Do Until i >= objEmployeeList.Count
                    If ReportName = "Daily Log Report" Then
                        Calculate_DailyDayWise_LogReport(ObjSourceDataset, AttendanceDetails, CDate(FromDate), CDate(ToDate), objEmployeeList(i))
                    Else
                        Calculate_Basic_LogReport(ObjSourceDataset, AttendanceDetails, CDate(FromDate), CDate(ToDate), objEmployeeList(i))
                    End If
                    i = i + 1
                    ' Lets the form handle pending window messages between employees so the UI
                    ' keeps responding during a long run.
                    Application.DoEvents()
                Loop
            End If
        End If
        ' Only LogRecords and ReportDetails are bound here; these layouts take no Dates table.
        GetReportDetails(AttendanceDetails)
        rptSourceDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        rptSourceDataSource.Name = "AttendanceDetails_LogRecords"
        rptSourceDataSource.Value = AttendanceDetails.Tables("LogRecords")
        rptDataSource3 = New Microsoft.Reporting.WinForms.ReportDataSource()
        rptDataSource3.Name = "AttendanceDetails_ReportDetails"
        rptDataSource3.Value = AttendanceDetails.Tables("ReportDetails")
        rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(rptSourceDataSource)
        rptViewer.LocalReport.DataSources.Add(rptDataSource3)

        ' ReportName is tested before ReportType, so the random check and daily reports ignore
        ' ReportType when choosing the layout.
        If ReportName = "Random Check Report" Then
            Dim paramList As New List(Of ReportParameter)()
            Dim _showReportLogo As New ReportParameter("ShowLogo", ShowCompanyLogo)
            paramList.Add(_showReportLogo)
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports" & "\RandomCheckReport.rdlc"
            rptViewer.LocalReport.SetParameters(paramList)

        ElseIf ReportName = "Daily Log Report" Then
            Dim paramList As New List(Of ReportParameter)()
            Dim _showReportLogo As New ReportParameter("ShowLogo", ShowCompanyLogo)
            paramList.Add(_showReportLogo)
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports" & "\DailyDayWiseLogReport.rdlc"
            rptViewer.LocalReport.SetParameters(paramList)

        ElseIf ReportType = "Device Wise" Then
            ' The device-wise layout gets no ShowLogo parameter, unlike the other layouts.
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports" & "\LogRecords_DeviceWise.rdlc"

        ElseIf ReportType = "Employee Wise" Then
            Dim paramList As New List(Of ReportParameter)()
            Dim _showReportLogo As New ReportParameter("ShowLogo", ShowCompanyLogo)
            paramList.Add(_showReportLogo)
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports" & "\LogRecords_EmployeeWise.rdlc"
            rptViewer.LocalReport.SetParameters(paramList)
        ElseIf ReportType = "Date Wise" Then
            Dim paramList As New List(Of ReportParameter)()
            Dim _showReportLogo As New ReportParameter("ShowLogo", ShowCompanyLogo)
            paramList.Add(_showReportLogo)
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports" & "\LogRecords_DateWise.rdlc"
            rptViewer.LocalReport.SetParameters(paramList)

        End If
        ' Emptiness is checked only after the viewer is set up, and it counts the rows built into
        ' LogRecords rather than the raw query result.
        If AttendanceDetails.Tables("LogRecords").Rows.Count > 0 Then
            GenerateReport()
        Else
            If ReportName = "Random Check Report" Then
                ' The message is built from ReportType; for example, a ReportType of "Out" gives
                ' "No Employee Is Outside .".
                MessageBox.Show("No Employee Is " & ReportType & "side .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("No LogRecords exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Me.Close()
            Exit Sub
        End If
    End Sub
#End Region

End Class
