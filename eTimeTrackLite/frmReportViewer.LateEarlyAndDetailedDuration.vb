' Fills the per-employee attendance grid behind two monthly reports: a count of late arrivals and
' early departures, and a detailed daily sheet of punches and durations. Each method takes one
' employee and filters the source attendance table to that employee's rows. It then steps one day
' at a time from the start date for Days+1 days, looking up one attendance row per date. Day
' columns named 1, 2, 3 and so on (plus suffixes d1 to d7 for the detailed report) are added to
' the shared EmployeeAttendance table on first use, so later calls for other employees reuse them.
' Each call appends at most one row, and only when the employee has source rows.
#Region "Imports"

Imports System.Data
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Globalization.DateTimeFormatInfo
Imports eTimeTrackLiteLibrary

Imports eTimeTrackLiteLibrary.DataHelper
Imports eTimeTrackLiteLibrary.LogTime
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Settings
Imports eTimeTrackLiteLibrary.Data.Transaction
Imports eTimeTrackLiteLibrary.Utilities

Imports Microsoft.Reporting.WinForms
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel


Imports AxZKEMKeeper
Imports ZKFPEngXControl


Imports System.IO
#End Region

Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' Threshold compared with each day's LateBy and EarlyBy values in the late/early report. It
    ''' stays 0 unless set, and then any positive lateness or earliness exceeds it.
    ''' </summary>
    Public lateEarlyGraceValue As Integer

#End Region


    ''' <summary>
    ''' Builds one summary row: each day column gets that day's status code, and three counts are
    ''' written at the end. Example with a grace of 10 and daily LateBy values of 5, 15 and 0:
    ''' LateDays becomes 2 (any lateness) and LG becomes 1 (beyond grace). Early departures are
    ''' counted only when they exceed the grace. dsTarget must already hold an EmployeeAttendance
    ''' table with the employee columns set below.
    ''' </summary>
    Private Sub CalculateMonthlyLateArrivalEarlyDepartureReport(ByVal objEmployee As Employee, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim drTarget As DataRow
        drTarget = dsTarget.Tables("EmployeeAttendance").NewRow
        drTarget("EmployeeId") = objEmployee.EmployeeId
        drTarget("EmployeeCode") = objEmployee.EmployeeCode
        drTarget("EmployeeName") = objEmployee.EmployeeName
        drTarget("Department") = objEmployee.DepartmentSName
        drTarget("Company") = objEmployee.CompanySName
        drTarget("Grade") = objEmployee.Grade
        drTarget("Team") = objEmployee.Team
        drTarget("Category") = objEmployee.CategorySName
        drTarget("Location") = objEmployee.Location
        drTarget("EmployementType") = objEmployee.EmployementType
        drTarget("CompanyLogo") = objEmployee.CompanyLogo

        Dim LNT As Integer = 0
        Dim ENT As Integer = 0
        Dim LCT As Double = 0
        Dim ECT As Double = 0
        Dim lateby As Double = 0
        Dim LG As Double = 0


        Dim LateDays As Integer = 0
        Dim EarlyDays As Integer = 0

        Dim dvTemp As DataView
        Dim StrFilterExpression As String

        Dim objDateFormat As New DateFormat
        Dim counter As Integer = 0
        Dim tFromdate As DateTime = Fromdate


        StrFilterExpression = "EmployeeId=" & objEmployee.EmployeeId
        dvTemp = New DataView(dsSource.Tables(0), StrFilterExpression, "", DataViewRowState.CurrentRows)

        ' An employee with no attendance rows gets no row at all.
        If dvTemp.Count > 0 Then


            ' counter runs from 0 to Days inclusive, so Days+1 dates are visited. With Days = 30
            ' and a start on the 1st, columns "1" to "31" are filled.
            While counter <= Days
                ' The target table is shared by the calls for every employee, so a day column is
                ' created only once. Adding a column whose name already exists would throw.
                If dsTarget.Tables("EmployeeAttendance").Columns(CStr(counter + 1)) Is Nothing Then
                    dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(counter + 1))
                End If


                ' The date is written as yyyy-MM-dd inside # delimiters, which DataView filters
                ' read independently of the current culture. A row matches only when its
                ' AttendanceDate equals that day at midnight.
                Dim dv1 As DataView = New DataView(dvTemp.ToTable, "AttendanceDate=#" & tFromdate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                ' A day with no matching row, or with more than one, leaves its cell empty and
                ' adds nothing to the counts.
                If dv1.Count = 1 Then

                    drTarget(CStr(counter + 1)) = CStr(dv1.Item(0)("StatusCode"))

                    If dv1.Item(0)("LateBy") > 0 Then

                        LateDays = LateDays + 1
                        ' The value passes through a String and is converted back to a number when
                        ' compared with the Integer grace.
                        Dim tlateby As String = dv1.Item(0)("LateBy")
                        If tlateby > lateEarlyGraceValue Then
                            LG = LG + 1
                        End If
                    End If
                    If dv1.Item(0)("EarlyBy") > 0 Then
                        Dim tearlyby As String = dv1.Item(0)("EarlyBy")

                        If tearlyby > lateEarlyGraceValue Then
                            EarlyDays = EarlyDays + 1
                        End If
                    End If


                End If


                tFromdate = DateAdd(DateInterval.Day, 1, tFromdate)
                counter = counter + 1


            End While

            ' LateBy receives the count beyond grace, EarlyBy the early days beyond grace, and
            ' TotalDays the count of all late days.
            drTarget("LateBy") = CStr(LG)
            drTarget("EarlyBy") = CStr(EarlyDays)
            drTarget("TotalDays") = CStr(LateDays)


            dsTarget.Tables("EmployeeAttendance").Rows.Add(drTarget)


        End If

    End Sub

    ''' <summary>
    ''' Builds one row with a status column and seven detail columns per day, then a single summary
    ''' text in LogRecords. All durations are minute counts, formatted through
    ''' ConvertMinuteToProperFormat.
    ''' </summary>
    Private Sub CalculateDetailedWorkingDuration(ByVal objEmployee As Employee, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim drTarget As DataRow
        drTarget = dsTarget.Tables("EmployeeAttendance").NewRow
        drTarget("EmployeeId") = objEmployee.EmployeeId
        drTarget("EmployeeCode") = objEmployee.EmployeeCode
        drTarget("EmployeeName") = objEmployee.EmployeeName
        drTarget("Department") = objEmployee.DepartmentSName
        drTarget("Company") = objEmployee.CompanySName
        drTarget("CompanyLogo") = objEmployee.CompanyLogo
        ' The photo's existence is checked under the application directory, but the image URL is
        ' built from the AppDomain base directory. A missing photo falls back to noPhoto.jpg.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Photos\" & objEmployee.EmployeeCode & ".jpg") Then
            drTarget("EmployeeImage") = "file:///" & System.AppDomain.CurrentDomain.BaseDirectory & "Photos/" & objEmployee.EmployeeCode & ".jpg"
        Else
            drTarget("EmployeeImage") = "file:///" & System.AppDomain.CurrentDomain.BaseDirectory & "Photos/noPhoto.jpg"
        End If

        Dim counter As Integer = 0
        Dim tFromdate As DateTime = Fromdate

        Dim Present As Double = 0
        Dim Absent As Double = 0
        Dim WeeklyOff As Double = 0
        Dim LeaveDuration As Double = 0
        Dim Holiday As Double = 0

        Dim LateBy As Double = 0
        Dim EarlyBy As Double = 0

        Dim LNT As Integer = 0
        Dim ENT As Integer = 0
        Dim LateDays As Integer = 0
        Dim EarlyDays As Integer = 0


        Dim objDateFormat As New DateFormat
        Dim DurationAverage As Double = 0


        Dim dvTemp As DataView
        Dim StrFilterExpression As String
        Dim TDuration As Double = 0
        Dim TODuration As Double = 0
        Dim TotalAverageminHrs As Double = 0


        StrFilterExpression = "EmployeeId=" & objEmployee.EmployeeId
        dvTemp = New DataView(dsSource.Tables(0), StrFilterExpression, "", DataViewRowState.CurrentRows)

        ' Unlike the late/early method, this loop and its column creation run even when the
        ' employee has no source rows.
        While counter <= Days

            Dim dv1 As DataView = New DataView(dvTemp.ToTable, "AttendanceDate=#" & tFromdate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)

            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(counter + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(counter + 1))
            End If

            ' Detail suffixes per day: d1 in time, d2 out time, d3 duration, d4 late, d5 early, d6
            ' overtime, d7 shift name.
            If dsTarget.Tables("EmployeeAttendance").Columns(counter + 1 & "d1") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(counter + 1 & "d1")
            End If

            If dsTarget.Tables("EmployeeAttendance").Columns(counter + 1 & "d2") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(counter + 1 & "d2")
            End If

            If dsTarget.Tables("EmployeeAttendance").Columns(counter + 1 & "d3") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(counter + 1 & "d3")
            End If

            If dsTarget.Tables("EmployeeAttendance").Columns(counter + 1 & "d4") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(counter + 1 & "d4")
            End If

            If dsTarget.Tables("EmployeeAttendance").Columns(counter + 1 & "d5") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(counter + 1 & "d5")
            End If

            If dsTarget.Tables("EmployeeAttendance").Columns(counter + 1 & "d6") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(counter + 1 & "d6")
            End If

            If dsTarget.Tables("EmployeeAttendance").Columns(counter + 1 & "d7") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(counter + 1 & "d7")
            End If


            If dv1.Count = 1 Then

                ' These totals add the raw late and early minutes of every matched day, including
                ' days where the value is zero.
                LNT = LNT + CInt(dv1.Item(0)("LateBy"))
                ENT = ENT + CInt(dv1.Item(0)("EarlyBy"))

                drTarget(CStr(counter + 1)) = CStr(dv1.Item(0)("StatusCode"))
                Present += CDbl(dv1.Item(0)("Present"))
                Absent += CDbl(dv1.Item(0)("Absent"))
                WeeklyOff += CInt(dv1.Item(0)("WeeklyOff"))
                LeaveDuration += CDbl(dv1.Item(0)("LeaveDuration"))
                Holiday += CInt(dv1.Item(0)("Holiday"))

                ' A time of 00:00 is treated as no punch and leaves the cell blank, so a punch at
                ' exactly midnight is also shown blank.
                If CType(dv1.Item(0)("InTime"), DateTime).ToString("HH:mm") <> "00:00" Then
                    drTarget((counter + 1) & "d1") = CType(dv1.Item(0)("InTime"), DateTime).ToString("HH:mm")
                End If

                If CType(dv1.Item(0)("OutTime"), DateTime).ToString("HH:mm") <> "00:00" Then
                    ' When MissedOutPunch is set, the out time cell is cleared even though an
                    ' OutTime value exists.
                    If CBool(dv1.Item(0)("MissedOutPunch")) Then
                        drTarget((counter + 1) & "d2") = ""
                    Else
                        drTarget((counter + 1) & "d2") = CType(dv1.Item(0)("OutTime"), DateTime).ToString("HH:mm")
                    End If
                End If

                If objDateFormat.ConvertMinuteToProperFormat(dv1.Item(0)("Duration")) <> "00:00" Then
                    drTarget((counter + 1) & "d3") = objDateFormat.ConvertMinuteToProperFormat(dv1.Item(0)("Duration"))
                Else
                    drTarget((counter + 1) & "d3") = "00:00"
                End If

                ' Until the loop ends, DurationAverage holds the running overtime total. It is
                ' reassigned to the average only further below.
                Dim maxOt As Integer = dv1.Item(0)("OverTime")
                If (maxOt) <> 0 Then
                    Dim ot As String = objDateFormat.ConvertMinuteToProperFormat(maxOt)
                    drTarget((counter + 1) & "d6" & "") = ot
                    DurationAverage += maxOt
                End If


                ' Late and early days are counted by the formatted value, so a value that formats
                ' as 00:00 is not counted.
                If objDateFormat.ConvertMinuteToProperFormat(dv1.Item(0)("LateBy")) <> "00:00" Then
                    drTarget((counter + 1) & "d4") = objDateFormat.ConvertMinuteToProperFormat(dv1.Item(0)("LateBy"))
                    LateDays = LateDays + 1
                End If

                If objDateFormat.ConvertMinuteToProperFormat(dv1.Item(0)("EarlyBy")) <> "00:00" Then
                    drTarget((counter + 1) & "d5") = objDateFormat.ConvertMinuteToProperFormat(dv1.Item(0)("EarlyBy"))
                    EarlyDays = EarlyDays + 1
                End If

                If CType(dv1.Item(0)("ShiftSName"), String) <> "" Then
                    drTarget((counter + 1) & "d7") = CType(dv1.Item(0)("ShiftSName"), String)
                End If

                TDuration += CInt(dv1.Item(0)("Duration"))

            End If

            tFromdate = DateAdd(DateInterval.Day, 1, tFromdate)
            counter = counter + 1

        End While
        ' Total minutes worked plus overtime minutes.
        TotalAverageminHrs = DurationAverage + TDuration
        ' This must be formatted before DurationAverage is overwritten with the average. Moving it
        ' later would print the average as the overtime.
        Dim overtime As String = objDateFormat.ConvertMinuteToProperFormat(DurationAverage)
        Dim td As String = objDateFormat.ConvertMinuteToProperFormat(TDuration)
        Dim lt As String = objDateFormat.ConvertMinuteToProperFormat(LNT)
        Dim et As String = objDateFormat.ConvertMinuteToProperFormat(ENT)
        Dim totaldurationplusOT As String = objDateFormat.ConvertMinuteToProperFormat(TotalAverageminHrs)

        Dim DurationAverageFormat As String = "00:00"

        ' The average is (duration + overtime) / Present. For example, durations of 480 and 480
        ' with 60 overtime and Present 2 give 1020 / 2 = 510 minutes. A Present of 0 leaves
        ' "00:00" and avoids dividing by zero.
        If TotalAverageminHrs > 0 Then
            If Present > 0 Then
                DurationAverage = TotalAverageminHrs / Present
                DurationAverageFormat = objDateFormat.ConvertMinuteToProperFormat(DurationAverage)
            Else
                DurationAverageFormat = "00:00"
            End If
        End If

        ' Present, Absent, WeeklyOff, Holiday and LeaveDuration are concatenated with default
        ' number formatting, so fractional days appear as decimals.
        drTarget("LogRecords") = " Total Work Duration: " & td & " Hrs. Total OT: " & overtime & " Hrs." & " Present: " & Present & " Absent: " & Absent & " WeeklyOff: " & WeeklyOff & " Holidays: " & Holiday & " Leaves Taken: " & LeaveDuration & " Late By Hrs: " & lt & " Late By Days: " & LateDays & " Early By Hrs: " & et & " Early going By Days: " & EarlyDays & " Total Duration(+OT): " & totaldurationplusOT & " Average Working Hrs: " & DurationAverageFormat


        ' The row is added only when the employee had source rows, although the day columns above
        ' were already added to the table.
        If dvTemp.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(drTarget)
        End If


    End Sub


End Class
