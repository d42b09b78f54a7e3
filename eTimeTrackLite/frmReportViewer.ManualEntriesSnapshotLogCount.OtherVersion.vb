' Builds three report screens for the viewer form: manual entries over a date range, a
' per-employee log snapshot, and log counts per device. Each public or top-level routine works the
' same way. It fills the shared ObjSourceDataset from a ReportManagement query. It then runs a
' Calculate routine once per employee or device to add rows to a fresh AttendanceDetails dataset,
' and calls GetReportDetails. Finally it binds the dataset's tables by name to a new ReportViewer,
' picks an RDLC file and calls GenerateReport. Every error or empty-result path shows a message
' box and closes the form. The routines rely on form fields set beforehand, such as FromDate,
' ToDate, FilterExpression, objEmployeeList, objDeviceList, ReportType and ReportName.
Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

    Private Sub Generate_Manual_Entries_Report()

        Dim TotalDays As Integer
        Dim objEmployeeIdList As ArrayList
        Dim EmployeeIndex As Integer
        Dim ObjEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
        objEmployeeIdList = New ArrayList
        Dim ObjErrorObj As eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ObjAttendanceDetails As New AttendanceDetails

        EmployeeIndex = 0
        ObjErrorObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        TotalDays = CInt(DateDiff(DateInterval.Day, CDate(FromDate), CDate(ToDate)))

        ' An empty employee list ends the report at once, before any query runs.
        If objEmployeeList.Count < 1 Then
            MessageBox.Show(" No Employee Exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        Dim objDataSourceAttendanceLog, objDataSourceDates, objDataSourceReportDetails As Microsoft.Reporting.WinForms.ReportDataSource

        ' Both dates are turned into yyyy-MM-dd text, so comparing the strings gives the same
        ' order as comparing the dates. A year change still sorts correctly because the year comes
        ' first.
        If CDate(FromDate).ToString("yyyy-MM-dd") > CDate(ToDate).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' Any filter already set by the caller is kept, and the date range is joined to it with
        ' "and". The bracket opened here is closed on the next statement.
        If FilterExpression <> "" Then
            FilterExpression = FilterExpression + " and (LogDate > #" + CDate(FromDate).AddDays(-1).ToString("yyyy-MM-dd") + "# and "
        Else
            FilterExpression = FilterExpression + "  (LogDate > #" + CDate(FromDate).AddDays(-1).ToString("yyyy-MM-dd") + "# and "
        End If
        ' The bounds are exclusive and widened by a day. A From of day D gives LogDate > midnight
        ' of D-1, and a To of day T gives LogDate < midnight of T+1. All of day T is included, and
        ' so are logs later than midnight on D-1. CalculateManualEntriesDetails later keeps only
        ' days D through T.
        FilterExpression = FilterExpression + " LogDate < #" + CDate(ToDate).AddDays(1).ToString("yyyy-MM-dd") + "# )"

        ' The same widened bounds go to the query as separate arguments. The rows are then read
        ' back from ObjSourceDataset.Tables(0).
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetManualEntryDetailsWithFilterExperession(FilterExpression, ObjErrorObj, ObjSourceDataset, CDate(FromDate).AddDays(-1).ToString("yyyy-MM-dd"), CDate(ToDate).AddDays(1).ToString("yyyy-MM-dd"), "")

        ' The query reports failure through ObjErrorObj.Message rather than an exception, so a
        ' non-empty message aborts the report.
        If ObjErrorObj.Message <> "" Then
            MessageBox.Show(ObjErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' With no manual entry rows in the period, no per-employee work is done and the form
        ' closes.
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then
            While EmployeeIndex < objEmployeeList.Count
                ' Every employee's rows are appended to the same ObjAttendanceDetails, so the
                ' AttendanceLog table ends up holding all employees in list order.
                CalculateManualEntriesDetails(objEmployeeList(EmployeeIndex), CDate(FromDate), CDate(ToDate), ObjSourceDataset, ObjAttendanceDetails)
                EmployeeIndex += 1
            End While

            getAttendanceDates(CDate(FromDate), CDate(ToDate), ObjAttendanceDetails)
            GetReportDetails(ObjAttendanceDetails)

            ' A new viewer is created on each run, so data sources from an earlier report are not
            ' carried over.
            rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True

            objDataSourceAttendanceLog = New Microsoft.Reporting.WinForms.ReportDataSource
            objDataSourceAttendanceLog.Name = "AttendanceDetails_AttendanceLog"
            objDataSourceAttendanceLog.Value = ObjAttendanceDetails.Tables("AttendanceLog")

            objDataSourceReportDetails = New Microsoft.Reporting.WinForms.ReportDataSource
            objDataSourceReportDetails.Name = "AttendanceDetails_ReportDetails"
            objDataSourceReportDetails.Value = ObjAttendanceDetails.Tables("ReportDetails")

            objDataSourceDates = New Microsoft.Reporting.WinForms.ReportDataSource
            objDataSourceDates.Name = "AttendanceDetails_Dates"
            objDataSourceDates.Value = ObjAttendanceDetails.Tables("Dates")

            ' Each ReportDataSource name must match a dataset name declared inside the RDLC file,
            ' or the local report cannot bind it.
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(objDataSourceReportDetails)
            rptViewer.LocalReport.DataSources.Add(objDataSourceAttendanceLog)
            rptViewer.LocalReport.DataSources.Add(objDataSourceDates)

            ' The RDLC is loaded from a Reports folder under the application's install directory.
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\ManualEntriesReport.rdlc"
            GenerateReport()
        Else
            MessageBox.Show("No Manual Entries exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Adds one AttendanceLog row per manual entry of the given employee, walking day by day from
    ''' FromDate to Todate. Employee identity fields come from objEmployee, while approval, remarks
    ''' and time come from the log row.
    ''' </summary>
    Private Sub CalculateManualEntriesDetails(ByVal objEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal FromDate As DateTime, ByVal Todate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim dayCount As Integer
        Dim TempDate As DateTime
        Dim DayWiseDataView As DataView
        Dim DayStartDateTime As String
        Dim DayEndDateTime As String
        Dim DayDataView As DataView
        Dim i As Integer
        Dim objNewRow As DataRow
        Dim ObjDataview As DataView

        TempDate = FromDate
        ' Narrows the source table to this employee once. If there are no rows, the whole day loop
        ' is skipped.
        ObjDataview = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        If ObjDataview.Count > 0 Then
            ' The loop is inclusive of Todate, so a range of a single day still runs once.
            While TempDate <= Todate

                ' The day window runs from midnight of TempDate up to, but not including, midnight
                ' of the next day.
                DayStartDateTime = TempDate.ToString("dd-MMM-yyyy") + " 00:00:00"
                DayEndDateTime = TempDate.AddDays(1).ToString("dd-MMM-yyyy") + " 00:00:00"

                ' ToTable copies the employee's rows into a new table for each day, and the day
                ' filter is applied to that copy.
                DayDataView = New DataView(ObjDataview.ToTable, "LogDate >= #" + DayStartDateTime + "# and LogDate < #" + DayEndDateTime + "#", "", DataViewRowState.CurrentRows)
                If DayDataView.Count > 0 Then
                    For i = 0 To DayDataView.Count - 1
                        objNewRow = dsTarget.Tables("AttendanceLog").NewRow()
                        objNewRow("EmployeeCode") = objEmployee.EmployeeCode
                        objNewRow("EmployeeName") = objEmployee.EmployeeName

                        objNewRow("Department") = objEmployee.DepartmentSName
                        objNewRow("Company") = objEmployee.CompanySName
                        objNewRow("CompanyLogo") = objEmployee.CompanyLogo

                        ' DC2 holds the approver and DC3 the outdoor remarks for a manual entry
                        ' row.
                        objNewRow("ApprovedBy") = DayDataView.Item(i)("DC2")

                        objNewRow("OutdoorRemarks") = DayDataView.Item(i)("DC3")

                        ' The stored value is text in 12-hour form with AM/PM and seconds, not a
                        ' DateTime.
                        objNewRow("AttendanceDate") = CDate(DayDataView.Item(i)("LogDate")).ToString("dd-MMM-yyyy hh:mm:ss tt")

                        dsTarget.Tables("AttendanceLog").Rows.Add(objNewRow)
                    Next
                End If
                ' Steps one calendar day. This keeps the loop finite because TempDate eventually
                ' passes Todate.
                TempDate = DateAdd(DateInterval.Day, 1, TempDate)

            End While

        End If

    End Sub

    Private Sub frmReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Builds the log snapshot report: one LogRecords row per employee, shaped by ReportType.
    ''' ReportType also picks one of three RDLC layouts.
    ''' </summary>
    Public Sub Generate_DailyLogSnapshot_Report()

        Dim ObjStartDatewiseDataView, ObjEndDatewiseDataView As DataView
        Dim i As Integer = 0
        Dim ds As DataSet
        Dim ObjErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ObjAttendanceDetails As New AttendanceDetails
        Dim ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee
        Dim objDataSourceLogRecords, objDataSourceReportDetails As Microsoft.Reporting.WinForms.ReportDataSource
        Dim objRptParemeterList As List(Of Microsoft.Reporting.WinForms.ReportParameter)
        Dim objRptParemeter As Microsoft.Reporting.WinForms.ReportParameter

        ObjEmployee = New eTimeTrackLiteLibrary.Data.Master.Employee
        ' This is called ahead of the fetch, which receives FilterExpression as its filter and
        ' FromDate/ToDate as bounds, sorted ascending.
        DateWiseFilterExpression1()
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetEmployeeLogDetailsByDatasset(ObjSourceDataset, FilterExpression, ObjErrorObj, FromDate, ToDate, " Asc")
        If ObjErrorObj.Message <> "" Then
            MessageBox.Show(ObjErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        ' Each employee in objEmployeeList is passed through the same ReportType. Employees whose
        ' logs fail the type's test add no row.
        While i < objEmployeeList.Count
            Calculate_Basic_LogSnapshotReport(ObjSourceDataset, ObjAttendanceDetails, CDate(FromDate), CDate(ToDate), objEmployeeList(i), ReportType)
            i += 1
            ' DoEvents lets the form repaint and respond while a long employee list is processed.
            System.Windows.Forms.Application.DoEvents()
        End While
        ' GetReportDetails fills ReportDetails before it is bound as the second data source.
        GetReportDetails(ObjAttendanceDetails)
        objDataSourceLogRecords = New Microsoft.Reporting.WinForms.ReportDataSource
        objDataSourceLogRecords.Name = "AttendanceDetails_LogRecords"
        objDataSourceLogRecords.Value = ObjAttendanceDetails.Tables("LogRecords")

        objDataSourceReportDetails = New Microsoft.Reporting.WinForms.ReportDataSource
        objDataSourceReportDetails.Name = "AttendanceDetails_ReportDetails"
        objDataSourceReportDetails.Value = ObjAttendanceDetails.Tables("ReportDetails")

        rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()

        rptViewer.LocalReport.DataSources.Add(objDataSourceLogRecords)
        rptViewer.LocalReport.DataSources.Add(objDataSourceReportDetails)

        ' ShowLogo is the only report parameter. It is passed the ShowCompanyLogo setting and
        ' applied to all three layouts.
        objRptParemeterList = New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        objRptParemeter = New Microsoft.Reporting.WinForms.ReportParameter("ShowLogo", ShowCompanyLogo)
        objRptParemeterList.Add(objRptParemeter)


        ' SetParameters is called after ReportPath is assigned, because the parameter must exist
        ' in the loaded report definition. "Direction-In" and "Direction-Out" have their own
        ' layouts, and every other type uses the general one.
        If ReportType = "Direction-In" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\LogSnapShotReportIn.rdlc"
            rptViewer.LocalReport.SetParameters(objRptParemeterList)
        ElseIf ReportType = "Direction-Out" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\LogSnapShotReportOut.rdlc"
            rptViewer.LocalReport.SetParameters(objRptParemeterList)
        Else
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\LogSnapShotReport.rdlc"
            rptViewer.LocalReport.SetParameters(objRptParemeterList)
        End If

        ' An empty LogRecords table means no employee matched the chosen type.
        If ObjAttendanceDetails.Tables("LogRecords").Rows.Count > 0 Then
            GenerateReport()
        Else
            ' Random Check Report wording is built from ReportType. Other report names get a
            ' generic message.
            If ReportName = "Random Check Report" Then
                MessageBox.Show("No Employee Is " + ReportType + "side .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("No LogRecords exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Decides, for one employee, whether to add a LogRecords row and what it holds. The choice
    ''' depends on ReportTy and the employee's logs in SourceDataset. At most one row is added per
    ''' call, and its Date column is always the FromDate day.
    ''' </summary>
    Public Sub Calculate_Basic_LogSnapshotReport(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As DateTime, ByVal ToDate As DateTime, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal ReportTy As String)

        Dim ObjDataview As DataView
        Dim templogdate, tempEnddate As DateTime
        Dim RowIndex As Integer
        Dim objNewRow As DataRow
        Dim ObjDataTable As DataTable

        ' The column check runs on each call, but only a target with no LogRecords columns enters
        ' this block.
        If TargetDataset.Tables("LogRecords").Columns.Count = 0 Then

            ObjDataTable = New DataTable

            ObjDataTable.Columns.Add("EmployeeCode")
            ObjDataTable.Columns.Add("EmployeeName")
            ObjDataTable.Columns.Add("Company")
            ObjDataTable.Columns.Add("Department")
            ObjDataTable.Columns.Add("EmployementType")
            ObjDataTable.Columns.Add("Category")
            ObjDataTable.Columns.Add("LogDate")
            ObjDataTable.Columns.Add("Direction")
            ObjDataTable.Columns.Add("DeviceName")
            ObjDataTable.Columns.Add("Date", System.Type.GetType("System.DateTime"))
            ObjDataTable.Columns.Add("CompanyLogo")

            TargetDataset.Tables.Add("LogRecords")
        End If


        ' Sorting by LogDate ascending lets the Direction branches treat the last index as the
        ' employee's latest punch.
        ObjDataview = New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "LogDate Asc", DataViewRowState.CurrentRows)

        ' Round-tripping through yyyy-MM-dd text drops the time part, leaving midnight of
        ' FromDate.
        tempEnddate = CDate(Fromdate.ToString("yyyy-MM-dd"))
        ' A single row is created up front and shared by every branch. It is only attached to the
        ' table in the branches that call Rows.Add.
        objNewRow = TargetDataset.Tables("LogRecords").NewRow()

        ' "All" yields exactly one row per employee: "Punched" if any log exists, otherwise "Not
        ' Punched".
        If ReportTy = "All" Then
            If ObjDataview.Count > 0 Then
                Dim DeviceName As String
                ' The loop writes the same row on every pass, so the identity fields and LogDate
                ' end up taken from the last, latest log.
                For RowIndex = 0 To ObjDataview.Count() - 1
                    objNewRow("EmployeeCode") = ObjDataview(RowIndex)("EmployeeCode")
                    objNewRow("EmployeeName") = ObjDataview(RowIndex)("EmployeeName")
                    objNewRow("Department") = ObjDataview(RowIndex)("DepartmentSName")
                    objNewRow("Category") = ObjDataview(RowIndex)("CategorySName")
                    objNewRow("EmployementType") = ObjDataview(RowIndex)("EmployementType")
                    objNewRow("Company") = ObjDataview(RowIndex)("CompanySName")
                    objNewRow("CompanyLogo") = ObjEmployee.CompanyLogo
                    objNewRow("LogDate") = CDate(ObjDataview(RowIndex)("LogDate")).ToString("dd-MMM-yyyy")
                    objNewRow("Date") = tempEnddate.ToString("yyyy-MM-dd")

                    Try
                        ' Each punch time is appended as HH:mm:ss followed by a semicolon. Three
                        ' logs give three times in ascending order, each ending with ";".
                        DeviceName = DeviceName & CDate(ObjDataview(RowIndex)("LogDate")).ToString("HH:mm:ss;")
                    Catch ex As Exception

                    End Try

                Next
                ' The DeviceName column carries the joined punch times, not a device.
                objNewRow("DeviceName") = DeviceName
                objNewRow("Direction") = "Punched"
                TargetDataset.Tables("LogRecords").Rows.Add(objNewRow)
            Else

                ' With no logs, identity fields come from the Employee object. LogDate here is in
                ' yyyy-MM-dd form, unlike the dd-MMM-yyyy used for punched rows.
                objNewRow("EmployeeCode") = ObjEmployee.EmployeeCode
                objNewRow("EmployeeName") = ObjEmployee.EmployeeName
                objNewRow("Department") = ObjEmployee.DepartmentSName
                objNewRow("Category") = ObjEmployee.CategorySName
                objNewRow("EmployementType") = ObjEmployee.EmployementType
                objNewRow("Company") = ObjEmployee.CompanySName
                objNewRow("CompanyLogo") = ObjEmployee.CompanyLogo
                objNewRow("LogDate") = tempEnddate.ToString("yyyy-MM-dd")
                objNewRow("DeviceName") = ""
                objNewRow("Direction") = "Not Punched"
                objNewRow("Date") = tempEnddate.ToString("yyyy-MM-dd")

                TargetDataset.Tables("LogRecords").Rows.Add(objNewRow)
            End If

        ElseIf ReportTy = "Punched" Then

            ' "Punched" is the All logic without the not-punched row: employees with no logs add
            ' nothing.
            If ObjDataview.Count > 0 Then
                Dim DeviceName As String
                For RowIndex = 0 To ObjDataview.Count() - 1
                    objNewRow("EmployeeCode") = ObjDataview(RowIndex)("EmployeeCode")
                    objNewRow("EmployeeName") = ObjDataview(RowIndex)("EmployeeName")
                    objNewRow("Department") = ObjDataview(RowIndex)("DepartmentSName")
                    objNewRow("Category") = ObjDataview(RowIndex)("CategorySName")
                    objNewRow("EmployementType") = ObjDataview(RowIndex)("EmployementType")
                    objNewRow("Company") = ObjDataview(RowIndex)("CompanySName")
                    objNewRow("CompanyLogo") = ObjEmployee.CompanyLogo
                    objNewRow("LogDate") = CDate(ObjDataview(RowIndex)("LogDate")).ToString("dd-MMM-yyyy")
                    objNewRow("Date") = tempEnddate.ToString("yyyy-MM-dd")

                    Try
                        DeviceName = DeviceName & CDate(ObjDataview(RowIndex)("LogDate")).ToString("HH:mm:ss;")
                    Catch ex As Exception

                    End Try

                Next
                objNewRow("DeviceName") = DeviceName
                objNewRow("Direction") = "Punched"
                TargetDataset.Tables("LogRecords").Rows.Add(objNewRow)
            End If

        ElseIf ReportTy = "Not Punched" Then


            ' "Not Punched" adds a row only for employees with no logs, filled from the Employee
            ' object.
            If ObjDataview.Count <= 0 Then
                objNewRow("EmployeeCode") = ObjEmployee.EmployeeCode
                objNewRow("EmployeeName") = ObjEmployee.EmployeeName
                objNewRow("Department") = ObjEmployee.DepartmentSName
                objNewRow("Category") = ObjEmployee.CategorySName
                objNewRow("EmployementType") = ObjEmployee.EmployementType
                objNewRow("Company") = ObjEmployee.CompanySName
                objNewRow("CompanyLogo") = ObjEmployee.CompanyLogo
                objNewRow("LogDate") = tempEnddate.ToString("yyyy-MM-dd")
                objNewRow("DeviceName") = ""
                objNewRow("Direction") = "Not Punched"
                objNewRow("Date") = tempEnddate.ToString("yyyy-MM-dd")

                TargetDataset.Tables("LogRecords").Rows.Add(objNewRow)
            End If

        ElseIf ReportTy = "Direction-In" Then

            ' Identity fields and LogDate come from the earliest log, index 0.
            If ObjDataview.Count > 0 Then

                Dim RowIndex1 As Integer = 0
                Dim isDataExists As Boolean = False

                objNewRow("EmployeeCode") = ObjDataview(RowIndex1)("EmployeeCode")
                objNewRow("EmployeeName") = ObjDataview(RowIndex1)("EmployeeName")
                objNewRow("Department") = ObjDataview(RowIndex1)("DepartmentSName")
                objNewRow("Category") = ObjDataview(RowIndex1)("CategorySName")
                objNewRow("EmployementType") = ObjDataview(RowIndex1)("EmployementType")
                objNewRow("Company") = ObjDataview(RowIndex1)("CompanySName")
                objNewRow("CompanyLogo") = ObjEmployee.CompanyLogo
                objNewRow("LogDate") = CDate(ObjDataview(RowIndex1)("LogDate")).ToString("dd-MMM-yyyy")
                objNewRow("Date") = tempEnddate.ToString("yyyy-MM-dd")

                Dim DeviceName As String = ""
                Dim ObjDataviewCount As Integer = ObjDataview.Count
                ' The parity of the log count decides In versus Out.
                Dim [rem] As Integer = ObjDataviewCount Mod 2

                ' An odd count adds a row under Direction-In, showing the latest punch time. Three
                ' logs give rem 1, so the employee is listed with the time of the third log. Two
                ' logs give rem 0, so no row is added.
                If Not ([rem] = 0) Then
                    Try
                        isDataExists = True
                        DeviceName = CDate(ObjDataview(ObjDataviewCount - 1)("LogDate")).ToString("HH:mm:ss")

                    Catch ex As Exception

                    End Try
                End If

                If isDataExists Then
                    objNewRow("DeviceName") = DeviceName
                    objNewRow("Direction") = "Punched"
                    TargetDataset.Tables("LogRecords").Rows.Add(objNewRow)
                End If
            End If

        ElseIf ReportTy = "Direction-Out" Then

            ' Mirrors Direction-In, but on the opposite parity.
            If ObjDataview.Count > 0 Then

                Dim RowIndex1 As Integer = 0
                Dim isDataExists As Boolean = False

                objNewRow("EmployeeCode") = ObjDataview(RowIndex1)("EmployeeCode")
                objNewRow("EmployeeName") = ObjDataview(RowIndex1)("EmployeeName")
                objNewRow("Department") = ObjDataview(RowIndex1)("DepartmentSName")
                objNewRow("Category") = ObjDataview(RowIndex1)("CategorySName")
                objNewRow("EmployementType") = ObjDataview(RowIndex1)("EmployementType")
                objNewRow("Company") = ObjDataview(RowIndex1)("CompanySName")
                objNewRow("CompanyLogo") = ObjEmployee.CompanyLogo
                objNewRow("LogDate") = CDate(ObjDataview(RowIndex1)("LogDate")).ToString("dd-MMM-yyyy")
                objNewRow("Date") = tempEnddate.ToString("yyyy-MM-dd")

                Dim DeviceName As String = ""
                Dim ObjDataviewCount As Integer = ObjDataview.Count
                Dim [rem] As Integer = ObjDataviewCount Mod 2

                ' An even count adds the row. Four logs give rem 0, so the fourth log's time is
                ' shown. Three logs add nothing here.
                If [rem] = 0 Then
                    Try
                        isDataExists = True
                        DeviceName = CDate(ObjDataview(ObjDataviewCount - 1)("LogDate")).ToString("HH:mm:ss")

                    Catch ex As Exception

                    End Try
                End If

                If isDataExists Then
                    objNewRow("DeviceName") = DeviceName
                    objNewRow("Direction") = "Punched"
                    TargetDataset.Tables("LogRecords").Rows.Add(objNewRow)
                End If
            End If
        End If



    End Sub
    ''' <summary>
    ''' Builds the device log count report. It uses the same fetch as the snapshot report, then runs
    ''' Calculate_LogCountReport once for each row of objDeviceList.
    ''' </summary>
    Public Sub Generate_LogCount_Report()

        Dim ObjStartDatewiseDataView, ObjEndDatewiseDataView As DataView
        Dim i As Integer = 0
        Dim ds As DataSet
        Dim ObjErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ObjAttendanceDetails As New AttendanceDetails
        Dim ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee
        Dim objDataSourceLogRecords, objDataSourceReportDetails As Microsoft.Reporting.WinForms.ReportDataSource

        ObjEmployee = New eTimeTrackLiteLibrary.Data.Master.Employee
        DateWiseFilterExpression1()
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetEmployeeLogDetailsByDatasset(ObjSourceDataset, FilterExpression, ObjErrorObj, FromDate, ToDate, " Asc")
        If ObjErrorObj.Message <> "" Then
            MessageBox.Show(ObjErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        ' ToTable builds a new table on every loop test, and its row count sets how many devices
        ' are processed.
        While i < objDeviceList.ToTable.Rows.Count

            ' The whole device view and the current index are passed, and the callee reads the
            ' DeviceId at that index.
            Calculate_LogCountReport(ObjSourceDataset, ObjAttendanceDetails, CDate(FromDate), CDate(ToDate), objDeviceList, i)

            i += 1
            System.Windows.Forms.Application.DoEvents()
        End While
        GetReportDetails(ObjAttendanceDetails)
        objDataSourceLogRecords = New Microsoft.Reporting.WinForms.ReportDataSource
        objDataSourceLogRecords.Name = "AttendanceDetails_LogRecords"
        objDataSourceLogRecords.Value = ObjAttendanceDetails.Tables("LogRecords")

        objDataSourceReportDetails = New Microsoft.Reporting.WinForms.ReportDataSource
        objDataSourceReportDetails.Name = "AttendanceDetails_ReportDetails"
        objDataSourceReportDetails.Value = ObjAttendanceDetails.Tables("ReportDetails")


        rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()

        rptViewer.LocalReport.DataSources.Add(objDataSourceLogRecords)
        rptViewer.LocalReport.DataSources.Add(objDataSourceReportDetails)
        ' A ReportPath is assigned only when ReportType is "Device Logs Count Report".
        If ReportType = "Device Logs Count Report" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\DeviceLogsCount.rdlc"
        End If

        ' LogRecords is empty when no device had any log in the fetched data.
        If ObjAttendanceDetails.Tables("LogRecords").Rows.Count > 0 Then
            GenerateReport()
        Else
            If ReportName = "Random Check Report" Then
                MessageBox.Show("No Employee Is " + ReportType + "side .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("No LogRecords exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Adds at most one LogRecords row for the device at RowIndex in ObjDevice. The row holds the
    ''' device's full name, the date of its earliest log and the number of logs it has in
    ''' SourceDataset.
    ''' </summary>
    Public Sub Calculate_LogCountReport(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As DateTime, ByVal ToDate As DateTime, ByVal ObjDevice As DataView, ByVal RowIndex As Integer)

        Dim ObjDataview As DataView
        Dim templogdate, tempEnddate As DateTime
        Dim objNewRow As DataRow
        Dim ObjDataTable As DataTable
        Dim DoesDataExist As Boolean
        If TargetDataset.Tables("LogRecords").Columns.Count = 0 Then

            ObjDataTable = New DataTable

            ObjDataTable.Columns.Add("DeviceName")
            ObjDataTable.Columns.Add("LogDate")
            ObjDataTable.Columns.Add("Log1")

            TargetDataset.Tables.Add("LogRecords")
        End If


        ' The device's rows are selected by DeviceId across the whole fetched range, so the count
        ' covers every day fetched, not one day.
        ObjDataview = New DataView(SourceDataset.Tables(0), "DeviceId=" & ObjDevice.ToTable.Rows(RowIndex)("DeviceId"), "LogDate Asc", DataViewRowState.CurrentRows)
        tempEnddate = CDate(Fromdate.ToString("yyyy-MM-dd"))
        objNewRow = TargetDataset.Tables("LogRecords").NewRow()
        DoesDataExist = False
        ' A device with no logs leaves DoesDataExist False, so no row is added for it.
        If ObjDataview.Count > 0 Then
            Dim RowIndex1 As Integer = 0
            Dim CountValue As Integer = 0


            DoesDataExist = True

            objNewRow("DeviceName") = ObjDataview(RowIndex1)("DeviceFName")

            ' Log1 stores the count as text. Five matching log rows give "5".
            objNewRow("Log1") = ObjDataview.Count.ToString

            ' The ascending sort makes index 0 the earliest log, so LogDate shows the first day
            ' the device logged in the range.
            objNewRow("LogDate") = CDate(ObjDataview(RowIndex1)("LogDate")).ToString("dd-MMM-yyyy")


        End If
        If DoesDataExist Then
            TargetDataset.Tables("LogRecords").Rows.Add(objNewRow)
        End If

    End Sub

End Class
