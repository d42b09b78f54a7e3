' Builds one RDLC report for visitor or vehicle logs and shows it in a ReportViewer; the report is
' chosen by the caller-set ReportName when the form first appears. The caller fills the public
' fields before showing the form: report name and type, date range, filter expressions, the
' current visitor or vehicle log, and visitor or vehicle lists. Each generator reads data from the
' in-memory log objects or from library queries and copies it row by row into tables of a
' LogDetails dataset. It then adds a ReportDetails header row where needed, creates a new viewer,
' binds named data sources, picks an .rdlc file under the application's Reports folder and hands
' off to GenerateReport. Vehicle reports share objSourceDataset and the blnLoadFailed flag through
' LoadReportData, which must run before the per-vehicle or per-day calculations. When no rows
' result, the form tells the user and closes itself.
Imports Microsoft.Reporting.WinForms
Public Class frmrptViewer
    ''' <summary>
    ''' Each generator creates this viewer anew, and only GenerateReport adds it to the form, so a
    ''' generator must assign and bind it before calling GenerateReport.
    ''' </summary>
    Dim rptViewer As ReportViewer
    ''' <summary>
    ''' Holds the single visitor log printed as a badge; the visitor log report also overwrites its
    ''' VisitorId for each row, as a scratch value for building photo paths.
    ''' </summary>
    Public objVisitorLogs As New eTimeTrackLiteLibrary.Data.Master.VisitorLogs
    ''' <summary>
    ''' Visitors whose visits the frequency report counts; each item is cast to Visitors, so the
    ''' list must hold only that type.
    ''' </summary>
    Public arrVisitors As New ArrayList
    ''' <summary>
    ''' Filter passed to the library queries; for vehicle reports LoadReportData appends a date
    ''' range to it with a leading " and", so it must already be a complete condition.
    ''' </summary>
    Public FilterExpression As String
    Public ReportName As String
    ''' <summary>
    ''' Selects the layout variant, such as Date Wise or Vehiclewise, and is appended in parentheses
    ''' to the printed report name when not empty.
    ''' </summary>
    Public ReportType As String
    ''' <summary>
    ''' Both dates are strings parsed with CDate, so they must be in a form the current culture
    ''' accepts; the vehicle query uses their full time, while the per-day loops use only their date
    ''' part.
    ''' </summary>
    Public FromDate As String
    Public ToDate As String
    ''' <summary>
    ''' Chooses the with-photo layouts for the vehicle logs report only.
    ''' </summary>
    Public DisplayPhotostatus As Boolean = False
    ''' <summary>
    ''' Vehicle objects walked by the vehicle reports; the field has no default instance, so the
    ''' caller must assign it before those reports run.
    ''' </summary>
    Public objVehiclelist As ArrayList
    ''' <summary>
    ''' Filled by LoadReportData and read by the vehicle calculations; its first table holds the
    ''' vehicle log rows.
    ''' </summary>
    Dim objSourceDataset As New DataSet
    ''' <summary>
    ''' Set by LoadReportData when the library reports an error, so callers can stop after the form
    ''' has already been closed.
    ''' </summary>
    Dim blnLoadFailed As Boolean = False
    ''' <summary>
    ''' These two filters are used only by the log-entry count report, which queries vehicle and
    ''' visitor logs separately.
    ''' </summary>
    Public VehicleFilterExpression As String
    Public VisitorFilterExpression As String
    ''' <summary>
    ''' Holds the single vehicle log printed as a vehicle badge.
    ''' </summary>
    Public objVehicleLogs As New eTimeTrackLiteLibrary.Data.Master.VehicleLogs
    ''' <summary>
    ''' Dispatches on the exact ReportName text; a name matching none of these leaves the form
    ''' empty. Both visitor log variants share one generator, which checks ReportName again to add
    ''' photos and pick the layout. Both vehicle log variants also share one generator, which uses
    ''' DisplayPhotostatus instead.
    ''' </summary>
    Private Sub frmrptViewer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Text = ReportName
        If ReportName = "Generate Badge" Then
            Call GenerateVisitorCoupon()
        ElseIf ReportName = "Visitor Logs Report" Then
            Call Generate_VisitorLogs_Report()
        ElseIf ReportName = "Visitor Logs Report With Photo" Then
            Call Generate_VisitorLogs_Report()
        ElseIf ReportName = "Visitor Logs Frequency Report" Then
            Call Generate_VisitorLogsFrequency_Report()
        ElseIf ReportName = "Vehicle Logs Report With Photo" Then
            Call GenerateVehicleLogsReport()
        ElseIf ReportName = "Vehicle Logs Report Without Photo" Then
            Call GenerateVehicleLogsReport()
        ElseIf ReportName = "Frequency of Visit Report Vehiclewise" Then
            Call GenerateVehiclewiseFrequencyOfVisitReport()
        ElseIf ReportName = "No Of Log Entries" Then
            Call GenerateNumberOfLogEntriesReport()
        ElseIf ReportName = "Generate Vehicle Badge" Then
            Call GenerateVehicleBadge()
        End If
    End Sub

    ''' <summary>
    ''' Prints one badge from objVisitorLogs without any database query: a single row in the
    ''' VisitorLogs table, with the issue time taken from the clock at print time.
    ''' </summary>
    Private Sub GenerateVisitorCoupon()
        Dim ReportDataSource As ReportDataSource
        Dim intCount As Integer = 0
        Dim objCommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' LogDetails is the typed dataset whose VisitorLogs, VehicleLog, VisitorDetails and
        ' ReportDetails tables feed every layout in this form.
        Dim TargetDataset As New LogDetails
        Dim selectedrow As DataRow
        selectedrow = TargetDataset.Tables("VisitorLogs").NewRow
        'assigning values
        selectedrow("SerialNo") = objVisitorLogs.VisitorLogId
        selectedrow("VisitorName") = objVisitorLogs.VisitorName
        selectedrow("VisitorCompany") = objVisitorLogs.VisitorCompany
        selectedrow("VisitorAddress") = objVisitorLogs.VisitorAddress
        selectedrow("VisitorMobileNo") = objVisitorLogs.VisitorMobileNo
        selectedrow("ToMeet") = objVisitorLogs.EmployeeName
        selectedrow("EmployeeWorkPlace") = objVisitorLogs.EmployeeWorkPlace
        selectedrow("EmployeeDesignation") = objVisitorLogs.EmployeeDesignation
        selectedrow("GateNo") = objVisitorLogs.GateNo
        selectedrow("ToMeetCompany") = objVisitorLogs.EmployeeCompany
        selectedrow("ToMeetDepartment") = objVisitorLogs.EmployeeDepartment
        selectedrow("VisitorLogRemarks") = objVisitorLogs.VisitorLogRemarks
        selectedrow("BadgeValidity") = objVisitorLogs.BadgeValidity
        selectedrow("MaterialCarried") = objVisitorLogs.MaterialCarried
        selectedrow("IssuedDate") = Now.ToString("dd-MMM-yyyy HH:mm")
        selectedrow("Purpose") = objVisitorLogs.Purpose
        selectedrow("IdCard") = objVisitorLogs.IdCard
        ' An empty registration number prints as NIL so the badge field is never blank.
        If objVisitorLogs.VechileRegNo = "" Then
            selectedrow("VechileRegNo") = "NIL"
        Else
            selectedrow("VechileRegNo") = objVisitorLogs.VechileRegNo
        End If
        selectedrow("VisitorIntime") = objVisitorLogs.VisitorIntime.ToString("HH:mm:ss tt")
        ' An out-time on the compared marker date is treated as not yet recorded and printed
        ' blank.
        If objVisitorLogs.VisitorOutTime = "1900-01-01" Then
            selectedrow("VisitorOutTime") = ""
        Else
            selectedrow("VisitorOutTime") = objVisitorLogs.VisitorOutTime.ToString("HH:mm:ss tt")
        End If
        Try
            If System.IO.File.Exists(Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_1.jpg") Then
                selectedrow("PhotoPath1") = "file:///" & Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_1.jpg"
            ElseIf System.IO.File.Exists(Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_2.jpg") Then
                selectedrow("PhotoPath1") = "file:///" & Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_2.jpg"
            Else
                selectedrow("PhotoPath1") = "file:///" & My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
            End If

        Catch ex As Exception

        End Try
        TargetDataset.Tables("VisitorLogs").Rows.Add(selectedrow)

        ReportDataSource = New ReportDataSource
        ' The data source name must match the dataset name defined inside the .rdlc, or the report
        ' cannot bind the rows.
        ReportDataSource.Name = "LogDetails_VisitorLogs"
        ReportDataSource.Value = TargetDataset.Tables("VisitorLogs")

        rptViewer = New ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(ReportDataSource)
        rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\visitorCoupon.rdlc"
        Call GenerateReport()

    End Sub
    ''' <summary>
    ''' Vehicle counterpart of the visitor badge: one VehicleLog row from objVehicleLogs, with a
    ''' single photo named by VehicleId and the same noPhoto fallback from the VehiclePhotos folder.
    ''' </summary>
    Private Sub GenerateVehicleBadge()
        Dim ReportDataSource As ReportDataSource
        Dim intCount As Integer = 0
        Dim objCommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim TargetDataset As New LogDetails
        Dim selectedrow As DataRow
        selectedrow = TargetDataset.Tables("VehicleLog").NewRow
        'assigning values
        selectedrow("VehicleNumber") = objVehicleLogs.VehicleNumber
        selectedrow("BadgeRemarks") = objVehicleLogs.BadgeRemarks
        selectedrow("BadgeValidity") = objVehicleLogs.BadgeValidity
        selectedrow("EmployeeCode") = objVehicleLogs.EmployeeCode
        selectedrow("EmployeeName") = objVehicleLogs.EmployeeName
        selectedrow("Department") = objVehicleLogs.DepartmentSName
        selectedrow("Company") = objVehicleLogs.CompanySName
        ' LogDate here is the print time, not a stored log time.
        selectedrow("LogDate") = Now.ToString("dd-MMM-yyyy HH:mm")
        Try
            If System.IO.File.Exists(Main.ObjMasterSettings.VehiclePhotoPath & "\" & objVehicleLogs.VehicleId & ".jpg") Then
                selectedrow("PhotoPath") = "file:///" & Main.ObjMasterSettings.VehiclePhotoPath & "\" & objVehicleLogs.VehicleId & ".jpg"
            Else
                selectedrow("PhotoPath") = "file:///" & My.Application.Info.DirectoryPath & "\VehiclePhotos\noPhoto.jpg"
            End If
        Catch ex As Exception
        End Try

        TargetDataset.Tables("VehicleLog").Rows.Add(selectedrow)

        ReportDataSource = New ReportDataSource
        ReportDataSource.Name = "LogDetails_VehicleLog"
        ReportDataSource.Value = TargetDataset.Tables("VehicleLog")


        rptViewer = New ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(ReportDataSource)
        rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VehicleCoupon.rdlc"
        Call GenerateReport()

    End Sub
    ''' <summary>
    ''' Queries visitor logs matching FilterExpression within the user's company list and turns each
    ''' source row into a display row. Each row gets formatted times, a headcount and a duration,
    ''' plus photo and fingerprint paths for the photo variant. It then binds the rows and a header
    ''' row and chooses one of four layouts by ReportName and ReportType.
    ''' </summary>
    Private Sub Generate_VisitorLogs_Report()
        Dim objCommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim Target As New LogDetails
        Dim CurrentRow As DataRow
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim SourceDataset As New DataSet
        eTimeTrackLiteLibrary.Manage.VisitorManagement.GetVisitorDetailsInDataSetWithFilterExperession(SourceDataset, Main.objLoginUser.CompanyIdList, FilterExpression, objCommon)
        ' A non-empty message from the library means the query failed; the form stays open but no
        ' report is built.
        If objCommon.Message <> "" Then
            MessageBox.Show(objCommon.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If SourceDataset.Tables(0).Rows.Count > 0 Then
            For intdatarows As Integer = 0 To SourceDataset.Tables(0).Rows.Count - 1
                ' Stored in the shared field because the photo paths below are built from
                ' objVisitorLogs.VisitorId; after the loop it holds the last row's id.
                objVisitorLogs.VisitorId = SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorId")
                'Assign values to fields                    
                CurrentRow = Target.Tables("VisitorLogs").NewRow
                CurrentRow("VisitorName") = SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorName")
                CurrentRow("ToMeet") = SourceDataset.Tables(0).Rows(intdatarows).Item("EmployeeName")
                CurrentRow("ToMeetCompany") = SourceDataset.Tables(0).Rows(intdatarows).Item("CompanySName")
                CurrentRow("ToMeetDepartment") = SourceDataset.Tables(0).Rows(intdatarows).Item("DepartmentSName")
                CurrentRow("VisitorCompany") = SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorCompany")
                CurrentRow("Purpose") = SourceDataset.Tables(0).Rows(intdatarows).Item("Purpose")
                ' The log date is the date part of the in-time, so a visit is listed on the day it
                ' started.
                CurrentRow("VisitorLogDate") = CDate(SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorIntime")).ToString("dd-MMM-yyyy")
                CurrentRow("GateNo") = SourceDataset.Tables(0).Rows(intdatarows).Item("GateNo")
                CurrentRow("VisitorStatus") = SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorStatus")
                CurrentRow("VisitorIntime") = CDate(SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorIntime")).ToString("dd-MMM-yyyy HH:mm")
                CurrentRow("VisitorLogRemarks") = SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorLogRemarks")
                ' Visitors flagged as alone show the word Alone instead of a head count.
                If CBool(SourceDataset.Tables(0).Rows(intdatarows).Item("IsAlone")) = True Then
                    CurrentRow("NoofPeople") = "Alone"
                Else
                    CurrentRow("NoofPeople") = SourceDataset.Tables(0).Rows(intdatarows).Item("NoofPeople")
                End If
                ' Out-times on the marker date are blanked and no duration is computed, leaving
                ' Duration and Duration1 empty for those visits.
                If CDate(SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorOutTime")).ToString("yyyy-MM-dd") = "1900-01-01" Then
                    CurrentRow("VisitorOutTime") = ""
                Else
                    CurrentRow("VisitorOutTime") = CDate(SourceDataset.Tables(0).Rows(intdatarows).Item("VisitorOutTime")).ToString("dd-MMM-yyyy HH:mm")
                    ' Duration is recomputed from the two strings just formatted, so seconds are
                    ' dropped, and Math.Abs makes the argument order irrelevant. For example, in
                    ' at 09:15 and out at 11:05 gives 110 minutes. Duration1 keeps that as a
                    ' number, and Duration holds it in the library's display format.
                    CurrentRow("Duration") = objDateFormat.ConvertMinuteToProperFormat(Math.Abs(DateDiff(DateInterval.Minute, CDate(CurrentRow("VisitorOutTime")), CDate(CurrentRow("VisitorIntime")))))
                    CurrentRow("Duration1") = Math.Abs(DateDiff(DateInterval.Minute, CDate(CurrentRow("VisitorOutTime")), CDate(CurrentRow("VisitorIntime"))))
                End If
                'Assign photos if photo report is selected
                If ReportName = "Visitor Logs Report With Photo" Then
                    Try
                        If System.IO.File.Exists(Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_1.jpg") Then
                            CurrentRow("PhotoPath1") = "file:///" & Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_1.jpg"
                        Else
                            CurrentRow("PhotoPath1") = "file:///" & My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
                        End If

                    Catch ex As Exception

                    End Try

                    Try
                        If System.IO.File.Exists(Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_2.jpg") Then
                            CurrentRow("PhotoPath2") = "file:///" & Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitorLogs.VisitorId & "_2.jpg"
                        Else
                            CurrentRow("PhotoPath2") = "file:///" & My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
                        End If
                    Catch ex As Exception
                    End Try

                    Try
                        If System.IO.File.Exists(Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & objVisitorLogs.VisitorId & "_1.jpg") Then
                            CurrentRow("FingerPrint1") = "file:///" & Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & objVisitorLogs.VisitorId & "_1.jpg"
                        Else
                            CurrentRow("FingerPrint1") = "file:///" & My.Application.Info.DirectoryPath & "\VisitorFingerPrints\noPhoto.jpg"
                        End If

                    Catch ex As Exception

                    End Try
                    Try
                        If System.IO.File.Exists(Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & objVisitorLogs.VisitorId & "_2.jpg") Then
                            CurrentRow("FingerPrint2") = "file:///" & Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & objVisitorLogs.VisitorId & "_2.jpg"
                        Else
                            CurrentRow("FingerPrint2") = "file:///" & My.Application.Info.DirectoryPath & "\VisitorFingerPrints\noPhoto.jpg"
                        End If

                    Catch ex As Exception

                    End Try
                End If
                Target.Tables("VisitorLogs").Rows.Add(CurrentRow)

            Next
            ' Adds the header row that the layouts print above the data: report name, date range,
            ' print time and user login.
            Call GetReportDetails(Target)

            Dim Rptdtsrce4 As New ReportDataSource
            Rptdtsrce4.Name = "LogDetails_VisitorLogs"
            Rptdtsrce4.Value = Target.Tables("VisitorLogs")

            Dim Rptdtsrce6 As New ReportDataSource
            Rptdtsrce6.Name = "LogDetails_ReportDetails"
            Rptdtsrce6.Value = Target.Tables("ReportDetails")

            ' A fresh viewer is built each time, and its data sources are cleared before the two
            ' named sources are added.
            rptViewer = New ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(Rptdtsrce4)
            rptViewer.LocalReport.DataSources.Add(Rptdtsrce6)

            ' Date Wise picks the date-grouped layout; any other ReportType, including empty,
            ' picks the visitorwise layout.
            If ReportName = "Visitor Logs Report" Then
                If ReportType = "Date Wise" Then
                    rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VisitorsReport.rdlc"
                Else
                    rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VisitorLogsReportVisitorwise.rdlc"
                End If
            ElseIf ReportName = "Visitor Logs Report With Photo" Then
                If ReportType = "Date Wise" Then
                    rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VisitorswithPhotos.rdlc"
                Else
                    rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VisitorLogsVisitorWisewithPhotos.rdlc"

                End If
            End If
            Call GenerateReport()
        Else
            ' With no matching logs the user is told and the form closes without a viewer.
            MessageBox.Show("No Visitor Logs exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Counts visits for each visitor in arrVisitors using the logs matching FilterExpression. It
    ''' writes one VisitorDetails row for each visitor who has at least one counted visit.
    ''' </summary>
    Private Sub Generate_VisitorLogsFrequency_Report()
        Dim objCommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim Target As New LogDetails
        Dim SourceDataset As New DataSet
        eTimeTrackLiteLibrary.Manage.VisitorManagement.GetVisitorDetailsInDataSetWithFilterExperession(SourceDataset, Main.objLoginUser.CompanyIdList, FilterExpression, objCommon)
        If objCommon.Message <> "" Then
            MessageBox.Show(objCommon.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If SourceDataset.Tables(0).Rows.Count > 0 Then
            For intVisitor As Integer = 0 To arrVisitors.Count - 1
                ' The view keeps this visitor's rows and excludes those with status Not Arrived.
                ' For example, three logs of which one is Not Arrived give a VisitCount of 2.
                ' Visitors with no remaining rows are left out of the report.
                Dim objDV = New DataView(SourceDataset.Tables(0), "VisitorId=" & CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorId & " and VisitorStatus <> 'Not Arrived'", "", DataViewRowState.CurrentRows)
                If objDV.Count > 0 Then
                    Dim NewRow As DataRow = Target.Tables("VisitorDetails").NewRow
                    ' The descriptive columns come from the Visitors object in arrVisitors rather
                    ' than from the log rows.
                    NewRow("VisitorName") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorName
                    NewRow("VisitorCompany") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorCompany
                    NewRow("VisitorType") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorType
                    NewRow("VisitorDesignation") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorDesignation
                    NewRow("VisitorLocation") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorLocation
                    NewRow("VisitorPhoneNo") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorPhoneNo
                    NewRow("VisitorMobileNo") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorMobileNo
                    NewRow("VisitorEMail") = CType(arrVisitors(intVisitor), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorEmail
                    NewRow("VisitCount") = objDV.Count
                    Target.Tables("VisitorDetails").Rows.Add(NewRow)
                End If
            Next
            Call GetReportDetails(Target)

            Dim Rptdtsrce4 As New ReportDataSource
            Rptdtsrce4.Name = "LogDetails_VisitorDetails"
            Rptdtsrce4.Value = Target.Tables("VisitorDetails")

            Dim Rptdtsrce6 As New ReportDataSource
            Rptdtsrce6.Name = "LogDetails_ReportDetails"
            Rptdtsrce6.Value = Target.Tables("ReportDetails")


            rptViewer = New ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(Rptdtsrce4)
            rptViewer.LocalReport.DataSources.Add(Rptdtsrce6)

            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VisitorsFrequencyofVisit.rdlc"

            Call GenerateReport()
        Else
            MessageBox.Show("No Visitor Logs exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Appends one header row to the ReportDetails table of the given dataset, adding that table
    ''' first when it has no columns. Each report that shows a header calls this once, after its
    ''' data rows are built.
    ''' </summary>
    Private Sub GetReportDetails(ByRef TargetDataset As LogDetails)
        If TargetDataset.Tables("ReportDetails").Columns.Count = 0 Then
            Dim ReportDetailsTable As New DataTable
            ReportDetailsTable.Columns.Add("ReportName")
            ReportDetailsTable.Columns.Add("FromDate")
            ReportDetailsTable.Columns.Add("ToDate")
            ReportDetailsTable.Columns.Add("PrintDate")
            ReportDetailsTable.Columns.Add("UserName")
            ReportDetailsTable.Columns.Add("UserRole")
            ReportDetailsTable.TableName = "LogDetails_ReportDetails"
            TargetDataset.Tables.Add("ReportDetails")
        End If
        Dim NewRow As DataRow = TargetDataset.Tables("ReportDetails").NewRow
        ' FromDate and ToDate must parse with CDate, otherwise this throws; only their date part
        ' is printed.
        NewRow("FromDate") = CDate(FromDate).ToString("MMM dd yyyy")
        NewRow("ToDate") = CDate(ToDate).ToString("MMM dd yyyy")
        ' With ReportType set, the printed name becomes, for example, Visitor Logs Report (Date
        ' Wise).
        If ReportType = "" Then
            NewRow("ReportName") = ReportName
        Else
            NewRow("ReportName") = ReportName & " (" & ReportType & ")"
        End If

        NewRow("PrintDate") = Now.ToString("MMM dd yyyy HH:mm")
        NewRow("UserName") = Main.objLoginUser.Login
        TargetDataset.Tables("ReportDetails").Rows.Add(NewRow)
    End Sub
    ''' <summary>
    ''' Loads vehicle logs for the date range, then writes one summary row for each vehicle in
    ''' objVehiclelist that has arrived logs, and shows the count layout.
    ''' </summary>
    Private Sub GenerateVehiclewiseFrequencyOfVisitReport()
        Dim ReportDataSource As ReportDataSource
        Dim ReportDataSource1 As ReportDataSource
        Dim intCount As Integer = 0
        Dim objCommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim TargetDataset As New LogDetails
        Dim objEmployeeManagement As New eTimeTrackLiteLibrary.Data.Master.Employee

        LoadReportData(FilterExpression, FromDate, ToDate, objSourceDataset)
        ' LoadReportData has already shown the error and closed the form, so nothing more is
        ' built.
        If blnLoadFailed Then Exit Sub
        Do While intCount < objVehiclelist.Count
            Call CalculateVehiclewiseFrequencyOfVisit(objSourceDataset, TargetDataset, FromDate, ToDate, objVehiclelist(intCount))
            ' Processes pending window messages between vehicles so the form stays responsive
            ' during long lists.
            System.Windows.Forms.Application.DoEvents()
            intCount = intCount + 1
        Loop

        Call GetReportDetails(TargetDataset)

        ReportDataSource1 = New ReportDataSource
        ReportDataSource1.Name = "LogDetails_VehicleLog"
        ReportDataSource1.Value = TargetDataset.Tables("VehicleLog")

        ReportDataSource = New ReportDataSource
        ReportDataSource.Name = "LogDetails_ReportDetails"
        ReportDataSource.Value = TargetDataset.Tables("ReportDetails")

        rptViewer = New ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()

        rptViewer.LocalReport.DataSources.Add(ReportDataSource1)
        rptViewer.LocalReport.DataSources.Add(ReportDataSource)

        ' Only the Vehiclewise type assigns a layout file here.
        If ReportType = "Vehiclewise" Then
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VehiclewiseLogCountReport.rdlc"
        End If

        rptViewer.LocalReport.DisplayName = ReportName

        ' The empty check comes after the viewer is set up, so a report with no summary rows is
        ' never shown; the form closes instead.
        If TargetDataset.Tables("VehicleLog").Rows.Count > 0 Then
            Call GenerateReport()
        Else
            MessageBox.Show("No Log Record exists .", "Info", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Builds at most one row for a vehicle. The employee and vehicle details come from the first
    ''' matching log row, and VehicleLogCount is the number of its loaded logs whose status is not
    ''' Not Arrived. LogDate is the start of the range. For example, five logs of which two are Not
    ''' Arrived yield a single row with count 3.
    ''' </summary>
    Private Sub CalculateVehiclewiseFrequencyOfVisit(ByVal SourceDataset As DataSet, ByRef TargetDataset As LogDetails, ByVal Fromdate As String, ByVal ToDate As String, ByVal ObjVehicleLogs As eTimeTrackLiteLibrary.Data.Master.Vehicle)
        Dim intCount As Integer = 0
        Dim ObjCurrentRow As DataRow
        Dim IntDays As Integer
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat

        ' Formatting to a date string and parsing it again drops the time of day, leaving midnight
        ' of the start date.
        Dim DtFrom As Date = CDate(CDate(Fromdate).ToString("yyyy-MM-dd"))
        IntDays = 0
        Dim objDV = New DataView(SourceDataset.Tables(0), "VehicleId=" & ObjVehicleLogs.VehicleId & " and status<>'Not Arrived'", "", DataViewRowState.CurrentRows)

        If objDV.Count > 0 Then
            ObjCurrentRow = TargetDataset.Tables("VehicleLog").NewRow
            ObjCurrentRow("EmployeeCode") = objDV(intCount).Item("EmployeeCode")
            ObjCurrentRow("EmployeeName") = objDV(intCount).Item("EmployeeName")
            ObjCurrentRow("VehicleNumber") = objDV(intCount).Item("VehicleNumber")
            ObjCurrentRow("VehicleType") = objDV(intCount).Item("VehicleType")
            ObjCurrentRow("VehicleModel") = objDV(intCount).Item("VehicleModel")
            ObjCurrentRow("VehicleOwnerName") = objDV(intCount).Item("VehicleOwnerName")
            ObjCurrentRow("VehicleOwnerPhoneNumber") = objDV(intCount).Item("VehicleOwnerPhoneNumber")
            ' The count of the filtered view is the number of arrived logs for this vehicle across
            ' the whole loaded range.
            ObjCurrentRow("VehicleLogCount") = objDV.Count()
            ObjCurrentRow("LogDate") = DtFrom.ToString("dd MMM yyyy")
            TargetDataset.Tables("VehicleLog").Rows.Add(ObjCurrentRow)
        End If

    End Sub

    ''' <summary>
    ''' Loads vehicle logs for the date range and builds per-day rows for each vehicle in
    ''' objVehiclelist. It then picks one of four layouts by ReportType and DisplayPhotostatus.
    ''' </summary>
    Private Sub GenerateVehicleLogsReport()
        Dim ReportDataSource As ReportDataSource
        Dim ReportDataSource1 As ReportDataSource
        Dim intCount As Integer = 0
        Dim objCommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim TargetDataset As New LogDetails
        Dim objEmployeeManagement As New eTimeTrackLiteLibrary.Data.Master.Employee

        LoadReportData(FilterExpression, FromDate, ToDate, objSourceDataset)
        If blnLoadFailed Then Exit Sub
        Do While intCount < objVehiclelist.Count
            Call CalculateVehicleLogs(objSourceDataset, TargetDataset, FromDate, ToDate, objVehiclelist(intCount))
            System.Windows.Forms.Application.DoEvents()
            intCount = intCount + 1
        Loop

        Call GetReportDetails(TargetDataset)

        ReportDataSource1 = New ReportDataSource
        ReportDataSource1.Name = "LogDetails_VehicleLog"
        ReportDataSource1.Value = TargetDataset.Tables("VehicleLog")

        ReportDataSource = New ReportDataSource
        ReportDataSource.Name = "LogDetails_ReportDetails"
        ReportDataSource.Value = TargetDataset.Tables("ReportDetails")

        rptViewer = New ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()

        rptViewer.LocalReport.DataSources.Add(ReportDataSource1)
        rptViewer.LocalReport.DataSources.Add(ReportDataSource)

        ' Vehiclewise picks the vehicle-grouped layouts; any other ReportType picks the
        ' date-grouped ones.
        If ReportType = "Vehiclewise" Then
            If Me.DisplayPhotostatus = False Then
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VehiclewiseVehicleLogsReport.rdlc"
            Else
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\VehiclewiseVehicleLogsReportwithPhoto.rdlc"
            End If

        Else
            If Me.DisplayPhotostatus = False Then
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\DatewiseVehicleLogsReport.rdlc"
            Else
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\DatewiseVehicleLogsReportwithPhoto.rdlc"
            End If
        End If
        rptViewer.LocalReport.DisplayName = ReportName
        If TargetDataset.Tables("VehicleLog").Rows.Count > 0 Then
            Call GenerateReport()
        Else
            MessageBox.Show("No Log Record exists .", "Info", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Walks each calendar day of the range for one vehicle. For each day with at least one
    ''' in-time, it adds a single row taken from that day's first log. For example, over a three-day
    ''' range with two entries on the second day and none on the others, only one row is added,
    ''' showing whichever entry the source lists first.
    ''' </summary>
    Private Sub CalculateVehicleLogs(ByVal SourceDataset As DataSet, ByRef TargetDataset As LogDetails, ByVal Fromdate As String, ByVal ToDate As String, ByVal ObjVehicleLogs As eTimeTrackLiteLibrary.Data.Master.Vehicle)
        Dim intCount As Integer = 0
        Dim ObjCurrentRow As DataRow
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat

        Dim DtFrom As Date = CDate(CDate(Fromdate).ToString("yyyy-MM-dd"))
        ' Unlike the frequency count, this view keeps logs of every status.
        Dim objDV = New DataView(SourceDataset.Tables(0), "VehicleId=" & ObjVehicleLogs.VehicleId, "", DataViewRowState.CurrentRows)
        If objDV.Count > 0 Then
            ' Both ends are compared as dates only, so the end day is included whatever the time
            ' part of ToDate.
            Do While DtFrom <= CDate(CDate(ToDate).ToString("yyyy-MM-dd"))
                ' ToTable copies the vehicle's rows so the day filter can run as a second view;
                ' the bounds cover the whole day from 00:00:00 to 23:59:59.
                Dim ivwPartial As DataView = New DataView(objDV.ToTable, "VehicleInTime>=#" & DtFrom.ToString("yyyy-MM-dd 00:00:00") & "# and VehicleInTime<=#" & DtFrom.ToString("yyyy-MM-dd 23:59:59") & "# ", "", DataViewRowState.CurrentRows)
                If ivwPartial.Count > 0 Then
                    ObjCurrentRow = TargetDataset.Tables("VehicleLog").NewRow
                    ObjCurrentRow("EmployeeCode") = ivwPartial(0).Item("EmployeeCode")
                    ' The employee name comes from the vehicle's first log overall, while the
                    ' other fields come from that day's first log.
                    ObjCurrentRow("EmployeeName") = objDV(0).Item("EmployeeName")
                    ObjCurrentRow("VehicleNumber") = ivwPartial(0).Item("VehicleNumber")
                    ObjCurrentRow("VehicleType") = ivwPartial(0).Item("VehicleType")
                    ObjCurrentRow("GateNumber") = ivwPartial(0).Item("GateNumber")
                    ObjCurrentRow("Purpose") = ivwPartial(0).Item("PurposeOfEntry")
                    ObjCurrentRow("CarriedMaterial") = ivwPartial(0).Item("MaterialcarriedInside")
                    ObjCurrentRow("Status") = ivwPartial(0).Item("Status")
                    ObjCurrentRow("VehicleInTime") = CDate(ivwPartial(0).Item("VehicleInTime")).ToString("yyyy-MM-dd HH:mm:ss")
                    ' An out-time on the marker date means no exit is recorded: the out-time
                    ' prints blank, Duration is empty and Duration1 is zero.
                    If CDate(ivwPartial(0).Item("VehicleOutTime")).ToString("yyyy-MM-dd") = "1900-01-01" Then
                        ObjCurrentRow("VehicleOutTime") = ""
                    Else
                        ObjCurrentRow("VehicleOutTime") = CDate(ivwPartial(0).Item("VehicleOutTime")).ToString("yyyy-MM-dd HH:mm:ss")

                    End If
                    Dim objDateformat1 As New eTimeTrackLiteLibrary.Utilities.DateFormat
                    If ObjCurrentRow("VehicleOutTime") = "" Then
                        ObjCurrentRow("Duration") = ""
                        ObjCurrentRow("Duration1") = 0
                    Else
                        ' Minutes from in-time to out-time, both reparsed from the strings just
                        ' written; for example, in at 08:30 and out at 17:00 gives 510.
                        Dim DateDiffInMin As Integer = DateDiff(DateInterval.Minute, CDate(ObjCurrentRow("VehicleInTime")), CDate(ObjCurrentRow("VehicleOutTime")))
                        ObjCurrentRow("Duration1") = DateDiffInMin
                        ObjCurrentRow("Duration") = objDateformat1.ConvertMinuteToProperFormat(DateDiffInMin)
                    End If
                    ObjCurrentRow("LogDate") = DtFrom.ToString("dd MMM yyyy")
                    Try
                        ' Each row uses the vehicle's photo named by VehicleId, falling back to
                        ' the shared noPhoto image; an error leaves PhotoPath unset.
                        If System.IO.File.Exists(Main.ObjMasterSettings.VehiclePhotoPath & "\" & ObjVehicleLogs.VehicleId & ".jpg") Then
                            ObjCurrentRow("PhotoPath") = "file:///" & Main.ObjMasterSettings.VehiclePhotoPath & "\" & ObjVehicleLogs.VehicleId & ".jpg"
                        Else
                            ObjCurrentRow("PhotoPath") = "file:///" & My.Application.Info.DirectoryPath & "\VehiclePhotos\noPhoto.jpg"
                        End If

                    Catch ex As Exception

                    End Try
                    TargetDataset.Tables("VehicleLog").Rows.Add(ObjCurrentRow)
                End If
                DtFrom = DateAdd(DateInterval.Day, 1, DtFrom)
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Counts vehicle and visitor log entries per day over the range, using two separate filters,
    ''' and shows both counts side by side in one table.
    ''' </summary>
    Private Sub GenerateNumberOfLogEntriesReport()
        Dim ReportDataSource As ReportDataSource
        Dim ReportDataSource1 As ReportDataSource
        Dim intCount As Integer = 0
        Dim objEmployeeManagement As New eTimeTrackLiteLibrary.Data.Master.Employee
        Dim objCommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim TargetDataset As New LogDetails
        Dim VisitorLogsDataSet As New DataSet
        ' The vehicle rows go into the shared objSourceDataset and the visitor rows into a local
        ' dataset.
        LoadReportData(VehicleFilterExpression, FromDate, ToDate, objSourceDataset)
        If blnLoadFailed Then Exit Sub
        eTimeTrackLiteLibrary.Manage.VisitorManagement.GetVisitorDetailsInDataSetWithFilterExperession(VisitorLogsDataSet, Main.objLoginUser.CompanyIdList, VisitorFilterExpression, objCommon)
        If objCommon.Message <> "" Then
            MessageBox.Show(objCommon.Message, "Error", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The per-day table is built when either source has rows; with both empty it stays empty
        ' and the check below closes the form.
        If objSourceDataset.Tables(0).Rows.Count > 0 Or VisitorLogsDataSet.Tables(0).Rows.Count > 0 Then
            Call CalculateNumberOfLogEntries(objSourceDataset, VisitorLogsDataSet, TargetDataset, FromDate, ToDate)
            Call GetReportDetails(TargetDataset)
            ReportDataSource1 = New ReportDataSource
            ReportDataSource1.Name = "LogDetails_VehicleLog"
            ReportDataSource1.Value = TargetDataset.Tables("VehicleLog")

            ReportDataSource = New ReportDataSource
            ReportDataSource.Name = "LogDetails_ReportDetails"
            ReportDataSource.Value = TargetDataset.Tables("ReportDetails")

            rptViewer = New ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()

            rptViewer.LocalReport.DataSources.Add(ReportDataSource1)
            rptViewer.LocalReport.DataSources.Add(ReportDataSource)

            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\NoOfLogEntriesReport.rdlc"
            rptViewer.LocalReport.DisplayName = ReportName
        End If
        ' Once the calculation runs, each day in the range has a row, so this table is empty only
        ' when neither source returned rows.
        If TargetDataset.Tables("VehicleLog").Rows.Count > 0 Then
            Call GenerateReport()
        Else
            MessageBox.Show("No Log Record exists .", "Info", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Adds one row for each calendar day in the range, even when nothing was logged, holding that
    ''' day's vehicle count and visitor count; the VehicleLog table carries both. For example, a
    ''' three-day range yields three rows, such as 4 and 0, 0 and 2, then 1 and 1.
    ''' </summary>
    Private Sub CalculateNumberOfLogEntries(ByVal SourceDataset As DataSet, ByVal VisitorSourceDataset As DataSet, ByRef TargetDataset As LogDetails, ByVal Fromdate As String, ByVal ToDate As String)
        Dim intCount As Integer = 0
        Dim objDateFormat As New eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim DtFrom As Date = CDate(CDate(Fromdate).ToString("yyyy-MM-dd"))
        Do While DtFrom <= CDate(CDate(ToDate).ToString("yyyy-MM-dd"))
            Dim ObjCurrentRow As DataRow
            ObjCurrentRow = TargetDataset.Tables("VehicleLog").NewRow
            ObjCurrentRow("LogDate") = DtFrom.ToString("dd MMM yyyy")
            ' An empty source gives a zero count without building a view.
            If SourceDataset.Tables(0).Rows.Count > 0 Then
                Dim ivwPartial As DataView = New DataView(SourceDataset.Tables(0), "VehicleInTime>=#" & DtFrom.ToString("yyyy-MM-dd 00:00:00") & "# and VehicleInTime<=#" & DtFrom.ToString("yyyy-MM-dd 23:59:59") & "# ", "", DataViewRowState.CurrentRows)
                ObjCurrentRow("VehicleLogCount") = ivwPartial.Count
            Else
                ObjCurrentRow("VehicleLogCount") = 0
            End If

            If VisitorSourceDataset.Tables(0).Rows.Count > 0 Then
                Dim ivwPartialVisitor As DataView = New DataView(VisitorSourceDataset.Tables(0), "VisitorInTime>=#" & DtFrom.ToString("yyyy-MM-dd 00:00:00") & "# and VisitorInTime<=#" & DtFrom.ToString("yyyy-MM-dd 23:59:59") & "# ", "", DataViewRowState.CurrentRows)
                ObjCurrentRow("VisitorLogCount") = ivwPartialVisitor.Count
            Else
                ObjCurrentRow("VisitorLogCount") = 0
            End If
            TargetDataset.Tables("VehicleLog").Rows.Add(ObjCurrentRow)
            ' Advancing one day at a time from midnight keeps each row aligned to a whole calendar
            ' day until the end date is passed.
            DtFrom = DateAdd(DateInterval.Day, 1, DtFrom)
        Loop
    End Sub

    ''' <summary>
    ''' Narrows the given vehicle filter to in-times between the full FromDate and ToDate values and
    ''' fills the caller's dataset through the library. The parameters shadow the fields of the same
    ''' names, and because they are ByVal, the FilterExpression field keeps its original text.
    ''' </summary>
    Private Sub LoadReportData(ByVal FilterExpression As String, ByVal FromDate As String, ByVal ToDate As String, ByRef ObjSourceDataset As DataSet)
        ' For example, a filter of VehicleId=7 becomes that condition followed by " and
        ' VehicleIntime >= #start# and VehicleIntime <= #end#", so the input must be a non-empty
        ' condition.
        FilterExpression = FilterExpression & " and VehicleIntime >= #" & CDate(FromDate).ToString("yyyy-MM-dd HH:mm:ss") & "# and VehicleIntime <= #" & CDate(ToDate).ToString("yyyy-MM-dd HH:mm:ss") & "#"
        Dim objcommon As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        eTimeTrackLiteLibrary.Manage.ReportManagement.LoadReportDataForVehicleLogs(FilterExpression, objcommon, ObjSourceDataset)
        ' On failure it shows the message, raises blnLoadFailed and closes the form; callers must
        ' check the flag because returning from here does not stop them.
        If objcommon.Message <> "" Then
            MessageBox.Show(objcommon.Message, "Error", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnLoadFailed = True
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Places the prepared viewer on the form, sizes the window by report kind and renders. It
    ''' relies on the calling generator having created and bound rptViewer.
    ''' </summary>
    Private Sub GenerateReport()
        Me.Controls.Add(rptViewer)
        ' Badges use a small window and print layout so the page appears as it will print; other
        ' reports use a larger window at a fixed position.
        If ReportName = "Generate Badge" Or ReportName = "Generate Vehicle Badge" Then
            Me.Width = 300
            Me.Height = 400
            rptViewer.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Else
            Me.Width = 900
            Me.Height = 700
            Me.Top = 90
            Me.Left = 50
        End If
        rptViewer.BringToFront()
        ' Fill docking makes the viewer follow the window when it is resized or maximized.
        rptViewer.Dock = DockStyle.Fill
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        ' RefreshReport processes the bound data sources with the chosen .rdlc, so the data
        ' sources and ReportPath must be set before this point.
        rptViewer.RefreshReport()
        rptViewer.Show()
    End Sub

End Class
