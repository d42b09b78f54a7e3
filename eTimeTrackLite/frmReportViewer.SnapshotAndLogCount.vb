' Builds the data behind several attendance reports of the report viewer form and binds it to a
' local RDLC report. Each Generate_ routine fetches log rows into ObjSourceDataset and walks
' either the employee list or the device list. For each item it calls a Calculate_ routine, which
' appends rows to one shared AttendanceDetails dataset, so rows from every employee or device
' build up in the same table. The dataset's tables are then wired into a new ReportViewer as named
' data sources. If the fetch reports an error, or no rows were produced, a message box is shown
' and the form closes instead of rendering.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data
Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed through to the last-day-status and daily-attendance calculations. The daily exception
    ''' report passes False in its place, and the snapshot and log count reports do not use it.
    ''' </summary>
    Public IsShortWorkedReport As Boolean

    ''' <summary>
    ''' Device rows that drive the log count report. Each row is read by its DeviceId column, and a
    ''' device row with logs yields one output row.
    ''' </summary>
    Public objDeviceList As DataView
    ''' <summary>
    ''' Sent unchanged to the snapshot RDLC as the ShowLogo report parameter.
    ''' </summary>
    Public ShowCompanyLogo As String

    ''' <summary>
    ''' Copies each log row of one employee whose LogDate falls on a day from FromDate up to Todate
    ''' into dsTarget's AttendanceLog table, one output row per punch. Each row carries the
    ''' employee's code, name, department, company and logo, with the log's DC2 and DC3 values
    ''' stored as ApprovedBy and OutdoorRemarks. Days are walked one at a time starting at FromDate.
    ''' </summary>
    Private Sub CalculateManualEntriesDetails(ByVal objEmployee As Employee, ByVal FromDate As Date, ByVal Todate As Date, ByVal dsSource As Data.DataSet, ByRef dsTarget As Data.DataSet)
        Dim dvEmployeeLogRecords As DataView
        Dim DateTemp As Date = FromDate
        ' Only this employee's rows are kept. When there are none, the day loop is skipped
        ' entirely and dsTarget is left untouched.
        dvEmployeeLogRecords = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        If dvEmployeeLogRecords.Count > 0 Then
            While DateTemp <= Todate
                Dim FromDateAttendance, ToDateAttendance As String
                ' A DateTemp on day D gives the text window "D 00:00:00" to "D+1 00:00:00", in
                ' dd-MMM-yyyy form, which the row filter below reads as date literals.
                FromDateAttendance = DateTemp.ToString("dd-MMM-yyyy") & " 00:00:00"
                ToDateAttendance = DateTemp.AddDays(1).ToString("dd-MMM-yyyy") & " 00:00:00"
                Dim dtEmployeeLogRecords As DataTable
                ' Copying the employee view to a table keeps the day filter limited to this
                ' employee. A new view over dsSource.Tables(0) would see every employee's rows.
                dtEmployeeLogRecords = dvEmployeeLogRecords.ToTable()

                ' Each day's window runs from its midnight, inclusive, up to the next day's
                ' midnight, exclusive, so every punch falls in exactly one day.
                Dim dvIndividualLogRecords As DataView = New DataView(dtEmployeeLogRecords, "LogDate >= #" & FromDateAttendance & "# and LogDate < #" & ToDateAttendance & "#", "", DataViewRowState.CurrentRows)
                If dvIndividualLogRecords.Count > 0 Then
                    For I As Integer = 0 To dvIndividualLogRecords.Count - 1
                        Dim drNew As DataRow
                        drNew = dsTarget.Tables("AttendanceLog").NewRow()
                        drNew("EmployeeCode") = objEmployee.EmployeeCode
                        drNew("EmployeeName") = objEmployee.EmployeeName
                        drNew("Department") = objEmployee.DepartmentSName
                        drNew("Company") = objEmployee.CompanySName
                        drNew("CompanyLogo") = objEmployee.CompanyLogo
                        drNew("ApprovedBy") = dvIndividualLogRecords(I)("DC2")
                        drNew("OutdoorRemarks") = dvIndividualLogRecords(I)("DC3")
                        ' The timestamp is stored as text with a 12-hour clock and an AM/PM
                        ' marker, so the report shows it as given rather than formatting a date.
                        drNew("AttendanceDate") = CType(dvIndividualLogRecords(I)("LogDate"), Date).ToString("dd-MMM-yyyy hh:mm:ss tt")
                        dsTarget.Tables("AttendanceLog").Rows.Add(drNew)
                    Next
                End If
                ' Advancing one day after each window ends the loop once DateTemp passes Todate.
                ' When FromDate equals Todate, exactly one day is scanned.
                DateTemp = DateAdd(DateInterval.Day, 1, DateTemp)
            End While
        End If
    End Sub

    ''' <summary>
    ''' Report building starts on Load, so callers must set the public fields, report name and type
    ''' before the form is shown.
    ''' </summary>
    Private Sub frmReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GenerateReportByName()
    End Sub
    ''' <summary>
    ''' Builds the log snapshot report. It fetches logs for the chosen dates, asks
    ''' Calculate_Basic_LogSnapshotReport for each employee's row, and picks one of three RDLC
    ''' layouts from ReportType.
    ''' </summary>
    Public Sub Generate_DailyLogSnapshot_Report()
        Dim Cont As Integer = 0
        Dim objErrorObj As New ErrorObj
        Dim ObjEmployee As New Employee
        Dim AttReportDataset As New AttendanceDetails
        ' Called ahead of the fetch, which takes FilterExpression, FromDate and ToDate as inputs.
        DateWiseFilterExpression1()
        ReportManagement.GetEmployeeLogDetailsByDatasset(ObjSourceDataset, FilterExpression, objErrorObj, FromDate, ToDate, " Asc")
        ' A non-empty error message means the fetch failed, so the form closes without building
        ' anything.
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        ' DoEvents after each employee lets the window repaint and handle input while a long
        ' employee list is processed.
        While Cont < objEmployeeList.Count
            Calculate_Basic_LogSnapshotReport(ObjSourceDataset, AttReportDataset, CType(FromDate, Date), CType(ToDate, Date), objEmployeeList.Item(Cont), ReportType)
            Cont = Cont + 1
            System.Windows.Forms.Application.DoEvents()
        End While
        ' Fills the ReportDetails table before both tables are bound as data sources.
        GetReportDetails(AttReportDataset)
        Dim attendanceDetails_LogRecords As New Microsoft.Reporting.WinForms.ReportDataSource
        ' These names must match the dataset names declared inside the RDLC, or the report cannot
        ' find its data.
        attendanceDetails_LogRecords.Name = "AttendanceDetails_LogRecords"
        attendanceDetails_LogRecords.Value = AttReportDataset.Tables("LogRecords")
        Dim attendanceDetails_ReportDetails As New Microsoft.Reporting.WinForms.ReportDataSource
        attendanceDetails_ReportDetails.Name = "AttendanceDetails_ReportDetails"
        attendanceDetails_ReportDetails.Value = AttReportDataset.Tables("ReportDetails")
        rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(attendanceDetails_LogRecords)
        rptViewer.LocalReport.DataSources.Add(attendanceDetails_ReportDetails)

        ''''''Validating Company Logo Show Or Not
        Dim rPobj As Microsoft.Reporting.WinForms.ReportParameter
        Dim ReportParameterList As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        rPobj = New Microsoft.Reporting.WinForms.ReportParameter("ShowLogo", ShowCompanyLogo)
        ReportParameterList.Add(rPobj)


        ' Each branch sets ReportPath before SetParameters, because the local report needs its
        ' definition loaded to accept the ShowLogo parameter. Direction-In and Direction-Out get
        ' their own layouts, and every other type uses the general snapshot layout.
        If ReportType = "Direction-In" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\LogSnapShotReportIn.rdlc"
            rptViewer.LocalReport.SetParameters(ReportParameterList)
        ElseIf ReportType = "Direction-Out" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\LogSnapShotReportOut.rdlc"
            rptViewer.LocalReport.SetParameters(ReportParameterList)
        Else
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\LogSnapShotReport.rdlc"
            rptViewer.LocalReport.SetParameters(ReportParameterList)
        End If

        ' An empty LogRecords table shows a message and closes the form instead of rendering. This
        ' happens, for example, on a Direction-In run where every employee has an even punch
        ' count.
        If AttReportDataset.Tables("LogRecords").Rows.Count > 0 Then
            GenerateReport()
        Else
            If ReportName = "Random Check Report" Then
                ' The side name is spliced into the text, so a ReportType of Direction-In yields
                ' "No Employee Is Direction-Inside .".
                MessageBox.Show("No Employee Is " + ReportType + "side .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                System.Windows.Forms.MessageBox.Show("No LogRecords exists .", "Info", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If
            Me.Close()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Appends at most one LogRecords row for one employee, with its content chosen by ReportTy:
    ''' All, Punched, Not Punched, Direction-In or Direction-Out. Any other value adds nothing. The
    ''' single row created below is added at most once per call.
    ''' </summary>
    Public Sub Calculate_Basic_LogSnapshotReport(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date, ByVal ObjEmployee As Employee, ByVal ReportTy As String)
        Dim dvEmployeeLogRecords As DataView
        If TargetDataset.Tables("LogRecords").Columns.Count = 0 Then
            Dim TargetDataTable As New DataTable
            TargetDataTable.Columns.Add("EmployeeCode")
            TargetDataTable.Columns.Add("EmployeeName")
            TargetDataTable.Columns.Add("Company")
            TargetDataTable.Columns.Add("Department")
            TargetDataTable.Columns.Add("EmployementType")
            TargetDataTable.Columns.Add("Category")
            TargetDataTable.Columns.Add("LogDate")
            TargetDataTable.Columns.Add("Direction")
            TargetDataTable.Columns.Add("DeviceName")
            TargetDataTable.Columns.Add("Date", Type.GetType("System.DateTime"))
            TargetDataTable.Columns.Add("CompanyLogo")
            TargetDataset.Tables.Add("LogRecords")
        End If

        ' Sorting by LogDate ascending keeps punches in time order. Concatenated times then read
        ' chronologically, and the last item is the latest punch.
        dvEmployeeLogRecords = New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "LogDate Asc", DataViewRowState.CurrentRows)
        Dim CurrentDate As Date
        Dim EmployeeName As String
        Dim str_DeviceName As String = Nothing

        ' CurrentDate keeps only FromDate's date part, so every row's Date column holds the
        ' report's start day, whatever day the punches fall on.
        CurrentDate = Fromdate.ToString("yyyy-MM-dd")
        Dim drNew As DataRow
        ' This one row object is reused inside the loops below, so fields written per log end up
        ' holding the last log's values.
        drNew = TargetDataset.Tables("LogRecords").NewRow()

        ''''''Getting All Employee Punched Time
        If ReportTy = "All" Then
            If dvEmployeeLogRecords.Count > 0 Then
                ' Each pass overwrites the employee and LogDate fields and appends one time.
                ' DeviceName ends up with every punch time, each followed by a semicolon; three
                ' punches give "08:59:10;13:02:44;17:31:05;".
                For Cont As Integer = 0 To dvEmployeeLogRecords.Count - 1
                    drNew("EmployeeCode") = dvEmployeeLogRecords.Item(Cont)("EmployeeCode")
                    drNew("EmployeeName") = dvEmployeeLogRecords.Item(Cont)("EmployeeName")
                    drNew("Department") = dvEmployeeLogRecords.Item(Cont)("DepartmentSName")
                    drNew("Category") = dvEmployeeLogRecords.Item(Cont)("CategorySName")
                    drNew("EmployementType") = dvEmployeeLogRecords.Item(Cont)("EmployementType")
                    drNew("Company") = dvEmployeeLogRecords.Item(Cont)("CompanySName")
                    drNew("CompanyLogo") = ObjEmployee.CompanyLogo
                    drNew("LogDate") = CType(dvEmployeeLogRecords.Item(Cont)("LogDate"), Date).ToString("dd-MMM-yyyy")
                    drNew("Date") = CurrentDate.ToString("yyyy-MM-dd")
                    Try
                        ' The format is "HH:mm:ss;", a 24-hour time with a literal semicolon. A
                        ' LogDate that fails to convert is skipped without stopping the loop.
                        str_DeviceName += CType(dvEmployeeLogRecords.Item(Cont)("LogDate"), Date).ToString("HH:mm:ss" + ";")
                    Catch ex As Exception
                    End Try
                Next
                drNew("DeviceName") = str_DeviceName
                drNew("Direction") = "Punched"
                TargetDataset.Tables("LogRecords").Rows.Add(drNew)
            Else
                ' With no logs, the row is built from the Employee object and marked Not Punched.
                ' The All report therefore lists every employee passed in.
                drNew("EmployeeCode") = ObjEmployee.EmployeeCode
                drNew("EmployeeName") = ObjEmployee.EmployeeName
                drNew("Department") = ObjEmployee.DepartmentSName
                drNew("Category") = ObjEmployee.CategorySName
                drNew("EmployementType") = ObjEmployee.EmployementType
                drNew("Company") = ObjEmployee.CompanySName
                drNew("CompanyLogo") = ObjEmployee.CompanyLogo
                drNew("LogDate") = CurrentDate.ToString("yyyy-MM-dd")
                drNew("DeviceName") = ""
                drNew("Direction") = "Not Punched"
                drNew("Date") = CurrentDate.ToString("yyyy-MM-dd")
                TargetDataset.Tables("LogRecords").Rows.Add(drNew)
            End If
        End If

        ''''''''''Given Punched Times Of Each Punched Employee
        If ReportTy = "Punched" Then
            ' Same output as the All case for employees with logs, but employees without logs add
            ' no row here.
            If dvEmployeeLogRecords.Count > 0 Then
                For Cont As Integer = 0 To dvEmployeeLogRecords.Count - 1
                    drNew("EmployeeCode") = dvEmployeeLogRecords.Item(Cont)("EmployeeCode")
                    drNew("EmployeeName") = dvEmployeeLogRecords.Item(Cont)("EmployeeName")
                    drNew("Department") = dvEmployeeLogRecords.Item(Cont)("DepartmentSName")
                    drNew("Category") = dvEmployeeLogRecords.Item(Cont)("CategorySName")
                    drNew("EmployementType") = dvEmployeeLogRecords.Item(Cont)("EmployementType")
                    drNew("Company") = dvEmployeeLogRecords.Item(Cont)("CompanySName")
                    drNew("CompanyLogo") = ObjEmployee.CompanyLogo
                    drNew("LogDate") = CType(dvEmployeeLogRecords.Item(Cont)("LogDate"), Date).ToString("dd-MMM-yyyy")
                    drNew("Date") = CurrentDate.ToString("yyyy-MM-dd")
                    Try
                        ' EmployeeName only accumulates the punch times here, and it is written to
                        ' the DeviceName column below.
                        EmployeeName += CType(dvEmployeeLogRecords.Item(Cont)("LogDate"), Date).ToString("HH:mm:ss" + ";")
                    Catch ex As Exception
                    End Try
                Next
                drNew("DeviceName") = EmployeeName
                drNew("Direction") = "Punched"
                TargetDataset.Tables("LogRecords").Rows.Add(drNew)
            End If
        End If

        ''''''''''Given Employee's Who Doesn't Punched Attendance
        If ReportTy = "Not Punched" Then
            ' Only employees with no logs in the fetched range produce a row, marked Not Punched
            ' with an empty DeviceName.
            If dvEmployeeLogRecords.Count <= 0 Then
                drNew("EmployeeCode") = ObjEmployee.EmployeeCode
                drNew("EmployeeName") = ObjEmployee.EmployeeName
                drNew("Department") = ObjEmployee.DepartmentSName
                drNew("Category") = ObjEmployee.CategorySName
                drNew("EmployementType") = ObjEmployee.EmployementType
                drNew("Company") = ObjEmployee.CompanySName
                drNew("CompanyLogo") = ObjEmployee.CompanyLogo
                drNew("LogDate") = CurrentDate.ToString("yyyy-MM-dd")
                drNew("DeviceName") = ""
                drNew("Direction") = "Not Punched"
                drNew("Date") = CurrentDate.ToString("yyyy-MM-dd")
                TargetDataset.Tables("LogRecords").Rows.Add(drNew)
            End If
        End If

        ''''''''''Given Last Punched IN Of Each Employee
        If ReportTy = "Direction-In" Then
            If dvEmployeeLogRecords.Count > 0 Then
                Dim Cont As Integer = 0
                Dim checkcount As Boolean = False
                ' Identity fields and LogDate come from the earliest log, whereas the All and
                ' Punched cases keep the last log's values.
                drNew("EmployeeCode") = dvEmployeeLogRecords.Item(Cont)("EmployeeCode")
                drNew("EmployeeName") = dvEmployeeLogRecords.Item(Cont)("EmployeeName")
                drNew("Department") = dvEmployeeLogRecords.Item(Cont)("DepartmentSName")
                drNew("Category") = dvEmployeeLogRecords.Item(Cont)("CategorySName")
                drNew("EmployementType") = dvEmployeeLogRecords.Item(Cont)("EmployementType")
                drNew("Company") = dvEmployeeLogRecords.Item(Cont)("CompanySName")
                drNew("CompanyLogo") = ObjEmployee.CompanyLogo
                drNew("LogDate") = CType(dvEmployeeLogRecords.Item(Cont)("LogDate"), Date).ToString("dd-MMM-yyyy")
                drNew("Date") = CurrentDate.ToString("yyyy-MM-dd")
                Dim str_LogDate = ""
                Dim rcntINN = dvEmployeeLogRecords.Count
                ' The parity of the punch count decides the side. Three punches give 3 Mod 2 = 1,
                ' so the row shows the third punch's time. Four punches give 0, so no row is
                ' added.
                Dim rcnt = rcntINN Mod 2
                If rcnt <> 0 Then
                    Try
                        checkcount = True
                        str_LogDate = CType(dvEmployeeLogRecords.Item(rcntINN - 1)("LogDate"), Date).ToString("HH:mm:ss")
                    Catch ex As Exception
                    End Try
                End If
                ' checkcount stays False on the even-count path, leaving drNew filled but never
                ' added.
                If checkcount = True Then
                    drNew("DeviceName") = str_LogDate
                    drNew("Direction") = "Punched"
                    TargetDataset.Tables("LogRecords").Rows.Add(drNew)
                End If
            End If
        End If
        ''''''''''Given Last Punched OUT Of Each Employee
        If ReportTy = "Direction-Out" Then
            If dvEmployeeLogRecords.Count > 0 Then
                Dim Cont As Integer = 0
                Dim checkcount As Boolean = False
                drNew("EmployeeCode") = dvEmployeeLogRecords.Item(Cont)("EmployeeCode")
                drNew("EmployeeName") = dvEmployeeLogRecords.Item(Cont)("EmployeeName")
                drNew("Department") = dvEmployeeLogRecords.Item(Cont)("DepartmentSName")
                drNew("Category") = dvEmployeeLogRecords.Item(Cont)("CategorySName")
                drNew("EmployementType") = dvEmployeeLogRecords.Item(Cont)("EmployementType")
                drNew("Company") = dvEmployeeLogRecords.Item(Cont)("CompanySName")
                drNew("CompanyLogo") = ObjEmployee.CompanyLogo
                drNew("LogDate") = CType(dvEmployeeLogRecords.Item(Cont)("LogDate"), Date).ToString("dd-MMM-yyyy")
                drNew("Date") = CurrentDate.ToString("yyyy-MM-dd")
                Dim str_LogDate = ""
                ' Mirror of the Direction-In case. Four punches give 4 Mod 2 = 0 and show the
                ' fourth punch's time, while any odd count adds no row.
                Dim rcntOUTT = dvEmployeeLogRecords.Count
                Dim rcnt = rcntOUTT Mod 2
                If rcnt = 0 Then
                    Try
                        checkcount = True
                        str_LogDate = CType(dvEmployeeLogRecords.Item(rcntOUTT - 1)("LogDate"), Date).ToString("HH:mm:ss")
                    Catch ex As Exception
                    End Try
                End If
                If checkcount = True Then
                    drNew("DeviceName") = str_LogDate
                    drNew("Direction") = "Punched"
                    TargetDataset.Tables("LogRecords").Rows.Add(drNew)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the device log count report. It fetches logs the same way as the snapshot report,
    ''' then makes one call per row of objDeviceList to count that device's logs.
    ''' </summary>
    Public Sub Generate_LogCount_Report()
        Dim Cont As Integer = 0
        Dim objErrorObj As New ErrorObj
        Dim ObjEmployee As New Employee
        Dim AttReportDataset As New AttendanceDetails
        DateWiseFilterExpression1()
        ReportManagement.GetEmployeeLogDetailsByDatasset(ObjSourceDataset, FilterExpression, objErrorObj, FromDate, ToDate, " Asc")
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        ' Calculate_LogCountReport indexes a fresh copy of the device table by Cont, so
        ' objDeviceList must keep the same rows and order for the whole loop.
        While Cont < objDeviceList.ToTable.Rows.Count
            Calculate_LogCountReport(ObjSourceDataset, AttReportDataset, CType(FromDate, Date), CType(ToDate, Date), objDeviceList, Cont)
            Cont = Cont + 1
            System.Windows.Forms.Application.DoEvents()
        End While
        GetReportDetails(AttReportDataset)
        Dim attendanceDetails_LogRecords As New Microsoft.Reporting.WinForms.ReportDataSource
        attendanceDetails_LogRecords.Name = "AttendanceDetails_LogRecords"
        attendanceDetails_LogRecords.Value = AttReportDataset.Tables("LogRecords")

        Dim attendanceDetails_ReportDetails As New Microsoft.Reporting.WinForms.ReportDataSource
        attendanceDetails_ReportDetails.Name = "AttendanceDetails_ReportDetails"
        attendanceDetails_ReportDetails.Value = AttReportDataset.Tables("ReportDetails")

        rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(attendanceDetails_LogRecords)
        rptViewer.LocalReport.DataSources.Add(attendanceDetails_ReportDetails)
        ' Only this report type gets a layout path in this method.
        If ReportType = "Device Logs Count Report" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\DeviceLogsCount.rdlc"
        End If

        ' As in the snapshot report, an empty LogRecords table leads to a message and the form
        ' closing. The random check wording is used only when ReportName matches.
        If AttReportDataset.Tables("LogRecords").Rows.Count > 0 Then
            GenerateReport()
        Else
            If ReportName = "Random Check Report" Then
                MessageBox.Show("No Employee Is " + ReportType + "side .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                System.Windows.Forms.MessageBox.Show("No LogRecords exists .", "Info", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If
            Me.Close()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Adds one LogRecords row for the device at RowIndex of ObjDevice: its DeviceFName, the number
    ''' of its logs as text, and the earliest log's date. A device with no logs adds no row, so idle
    ''' devices are left out of the report.
    ''' </summary>
    Public Sub Calculate_LogCountReport(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date, ByVal ObjDevice As DataView, ByVal RowIndex As Integer)
        If TargetDataset.Tables("LogRecords").Columns.Count = 0 Then
            Dim TargetDataTable As New DataTable
            TargetDataTable.Columns.Add("DeviceName")
            TargetDataTable.Columns.Add("LogDate")
            TargetDataTable.Columns.Add("Log1")
            TargetDataset.Tables.Add("LogRecords")
        End If

        ' The count covers every log of the device across the whole fetched range, not per day.
        ' For example, 40 logs spread over three days give one row with Log1 "40" and the first
        ' day as LogDate.
        Dim dvEmployeeLogRecords As New DataView(SourceDataset.Tables(0), "DeviceId=" & ObjDevice.ToTable.Rows(RowIndex)("DeviceId"), "LogDate Asc", DataViewRowState.CurrentRows)
        Dim CurrentDate As Date
        Dim drNew As DataRow
        CurrentDate = Fromdate.ToString("yyyy-MM-dd")

        drNew = TargetDataset.Tables("LogRecords").NewRow()
        Dim boolChk As Boolean = False
        If dvEmployeeLogRecords.Count > 0 Then
            Dim Cntr As Integer = 0
            Dim CntI As Integer = 0
            boolChk = True
            drNew("DeviceName") = dvEmployeeLogRecords.Item(Cntr)("DeviceFName")
            drNew("Log1") = dvEmployeeLogRecords.Count.ToString()
            drNew("LogDate") = CType(dvEmployeeLogRecords.Item(Cntr)("LogDate"), Date).ToString("dd-MMM-yyyy")
        End If
        If boolChk = True Then
            TargetDataset.Tables("LogRecords").Rows.Add(drNew)
        End If
    End Sub
    ''' <summary>
    ''' Fills the AttendanceLog table for one of several daily reports, chosen by ReportName and
    ''' ReportType. It then binds the table to the viewer and either renders the report or closes
    ''' the form.
    ''' </summary>
    Public Sub Generate_Daily_Exception_Attendence()
        Dim Cont As Integer = 0
        Dim objErrorObj As New ErrorObj
        Dim ObjEmployee As New Employee
        Dim attReportDataset As New AttendanceDetails
        ' ObjSourceDataset is passed in here and is then read by every calculation in the loop.
        LoadReportData(FilterExpression, FromDate, ToDate, ObjSourceDataset)
        While Cont < objEmployeeList.Count
            ' Checks run in this order, so the IN/OUT punch calculation wins whenever either its
            ' report name or its report type matches. Any unmatched name falls through to the
            ' plain daily attendance calculation, and the exception report always passes False
            ' instead of IsShortWorkedReport.
            If ReportName = "Daily Attendance IN/OUT Punch Report" Or ReportType = "IN/OUT Punch Report" Then
                Calculate_DailyINOUTPunch_Report(ObjSourceDataset, attReportDataset, CType(FromDate, Date), CType(ToDate, Date), objEmployeeList.Item(Cont))
            ElseIf ReportName = "Last Day Status Report" Then
                Calculate_Last_DayStatus(ObjSourceDataset, attReportDataset, FromDate, ToDate, objEmployeeList.Item(Cont), IsShortWorkedReport)
            ElseIf ReportName = "Daily Exception Report" Then
                Calculate_Daily_Exception_Attendance(ObjSourceDataset, attReportDataset, FromDate, ToDate, objEmployeeList.Item(Cont), False)
            Else
                Calculate_Daily_Attendance(ObjSourceDataset, attReportDataset, FromDate, ToDate, objEmployeeList.Item(Cont), IsShortWorkedReport)
            End If
            Cont = Cont + 1
            System.Windows.Forms.Application.DoEvents()
        End While

        Dim AttendanceDetails_AttendanceLog As New Microsoft.Reporting.WinForms.ReportDataSource
        GetReportDetails(attReportDataset)
        AttendanceDetails_AttendanceLog.Name = "AttendanceDetails_AttendanceLog"
        AttendanceDetails_AttendanceLog.Value = attReportDataset.Tables("AttendanceLog")
        Dim AttendanceDetails_ReportDetails As New Microsoft.Reporting.WinForms.ReportDataSource
        AttendanceDetails_ReportDetails.Name = "AttendanceDetails_ReportDetails"
        AttendanceDetails_ReportDetails.Value = attReportDataset.Tables("ReportDetails")
        rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(AttendanceDetails_AttendanceLog)
        rptViewer.LocalReport.DataSources.Add(AttendanceDetails_ReportDetails)
        ' Only the exception report sets a layout path here, while DisplayName takes ReportName
        ' for every report.
        If ReportName = "Daily Exception Report" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\DailyExceptionReport.rdlc"
        End If
        rptViewer.LocalReport.DisplayName = ReportName
        rptViewer.LocalReport.Refresh()
        ' Rendering goes ahead only when at least one employee produced an AttendanceLog row;
        ' otherwise the form closes after a message.
        If attReportDataset.Tables("AttendanceLog").Rows.Count > 0 Then
            GenerateReport()
        Else
            System.Windows.Forms.MessageBox.Show("No AttendanceLog exists .", "Info", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
    End Sub

End Class
