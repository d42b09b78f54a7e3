' Collects filter choices for a vehicle log report, turns them into a filter expression and a date
' range, and opens the report viewer with them. On load, the form title picks which status list is
' shown, and the lookup lists are filled with "All" first. Generating the report first builds the
' vehicle part of the filter and fetches matching vehicles. If any are found, it prefixes the log
' part of the filter and passes everything to frmrptViewer. The title string is checked again when
' the log filter is built, so both checks must stay identical.
Imports eTimeTrackLiteLibrary
Public Class frmReportFilterVehicleLogs
    Private Sub frmReportFilterVehicleLogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the vehicle filter controls to match the checkbox's starting state, since
        ' CheckedChanged does not run when the form opens.
        Call LoadDefaultFilterValues()
        ' This exact title switches to the status list without the not-arrived choice, and hides
        ' the report type and photo options.
        If Me.Text = "Frequency of Visit Report Vehiclewise" Then
            lbl_ReportType.Visible = False
            drp_ReportType.Visible = False
            Chk_DisplayPhoto.Visible = False
            drp_StatuswithoutNotarrived.Visible = True
            drp_Status.Visible = False
        Else
            lbl_ReportType.Visible = True
            drp_ReportType.Visible = True
            drp_StatuswithoutNotarrived.Visible = False
            drp_Status.Visible = True
        End If
        drp_ReportType.Text = "Vehiclewise"
        drp_Status.Text = "All"
        drp_StatuswithoutNotarrived.Text = "All"
        Call LoadPurpose()
        Call LoadGateNumber()
        Call LoadVehicleType()
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Puts "All" at index 0 ahead of the fetched purposes, so the default selection adds no
    ''' purpose condition. On error, the list stays unbound and a message is shown.
    ''' </summary>
    Private Sub LoadPurpose()
        Dim clsError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim alVisitorPurpose As New ArrayList
        alVisitorPurpose.Add("All")
        Manage.VehicleLogManagement.GetPurposeList(alVisitorPurpose, clsError)
        If clsError.Message <> "" Then
            MessageBox.Show(clsError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            drp_PurposeOfEntry.DataSource = alVisitorPurpose
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadPurpose: "All" first, then gate numbers. An error leaves the combo
    ''' without a data source.
    ''' </summary>
    Private Sub LoadGateNumber()
        Dim clsError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim alGateNumber As New ArrayList
        alGateNumber.Add("All")
        Manage.VehicleLogManagement.GetGateNumberList(alGateNumber, clsError)
        If clsError.Message <> "" Then
            MessageBox.Show(clsError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            drp_GateNumber.DataSource = alGateNumber
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for vehicle types. GetFilterExpressionForVehicleArrayList ignores "All" and
    ''' empty text.
    ''' </summary>
    Private Sub LoadVehicleType()
        Dim clsError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim alVehicleType As New ArrayList
        alVehicleType.Add("All")
        Manage.VehicleManagement.GetVehicleTypeList(alVehicleType, clsError)
        If clsError.Message <> "" Then
            MessageBox.Show(clsError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            drp_Vehicletype.DataSource = alVehicleType
        End If
    End Sub

    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        Dim clsError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim VehicleFilterExpression As String = ""
        Dim LogRecordFilterExpression As String = ""
        Dim objVehiclelist As New ArrayList()
        Dim frmrptVehicleLogs As New frmrptViewer
        Dim ToDate, FromDate As String
        ' These yyyy-MM-dd values are overwritten by GetFromToDate below, once the range check
        ' passes.
        FromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        ToDate = Dtp_Todate.Value.ToString("yyyy-MM-dd")
        ' Compares only the date parts, so the same day in both pickers is allowed whatever the
        ' time values are.
        If CDate(Dtp_FromDate.Value.ToShortDateString) > CDate(Dtp_Todate.Value.ToShortDateString) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Call GetFromToDate(FromDate, ToDate)
        ' Wraps each value in # signs, so month 3, day 5 ends up as #yyyy-03-05T00:00:00.000#.
        FromDate = "#" & FromDate & "#"
        ToDate = "#" & ToDate & "#"

        If GetFilterExpressionForVehicleArrayList(VehicleFilterExpression) = True Then
            ' Vehicles are fetched with only the vehicle conditions. An empty result stops here,
            ' before any log conditions are built.
            Manage.VehicleManagement.GetVehicleDetailsInArraylist(VehicleFilterExpression, objVehiclelist, clsError)
            If clsError.Message = "" Then
                If objVehiclelist.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf clsError.Message <> "" Then
                    Exit Sub
                Else
                    If GetFilterExpressionForLogRecords(LogRecordFilterExpression) = True Then
                        ' The log part always ends in " And ", and the vehicle part always ends in
                        ' " Vehicles.VehicleId>0", so log-first order keeps the chain valid.
                        ' Example: gate G1 with no vehicle filter gives " GateNumber='G1' And
                        ' Vehicles.VehicleId>0".
                        VehicleFilterExpression = LogRecordFilterExpression & VehicleFilterExpression
                    Else
                        Exit Sub
                    End If
                End If
            Else
                MessageBox.Show(clsError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            frmrptVehicleLogs.ReportName = Me.Text
            frmrptVehicleLogs.ReportType = drp_ReportType.Text
            frmrptVehicleLogs.objVehiclelist = objVehiclelist
            frmrptVehicleLogs.FromDate = FromDate
            frmrptVehicleLogs.ToDate = ToDate
            frmrptVehicleLogs.FilterExpression = VehicleFilterExpression
            ' The photo checkbox state is passed even when the checkbox is hidden for the
            ' frequency report.
            frmrptVehicleLogs.DisplayPhotostatus = Chk_DisplayPhoto.CheckState
            frmrptVehicleLogs.Owner = Me
            frmrptVehicleLogs.BringToFront()
            frmrptVehicleLogs.ShowDialog()
            ' The viewer is disposed only after the modal ShowDialog returns.
            frmrptVehicleLogs.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Builds ISO-style strings with zero-padded month and day. From starts at the day's first
    ''' second and To ends at 23:59:59, so the whole To day is included.
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        Dim FromMonth, ToMonth, FromDay, ToDay As String
        FromMonth = Dtp_FromDate.Value.Month
        FromDay = Dtp_FromDate.Value.Day.ToString
        If CInt(FromMonth) < 10 Then FromMonth = "0" & FromMonth
        If Dtp_FromDate.Value.Day < 10 Then FromDay = "0" & FromDay
        FromDate = Dtp_FromDate.Value.Year.ToString & "-" & FromMonth & "-" & FromDay & "T00:00:00.000"

        ToMonth = Dtp_Todate.Value.Month
        ToDay = Dtp_Todate.Value.Day
        If CInt(ToMonth) < 10 Then ToMonth = "0" & ToMonth
        If Dtp_Todate.Value.Day < 10 Then ToDay = "0" & ToDay
        ToDate = Dtp_Todate.Value.Year.ToString & "-" & ToMonth & "-" & ToDay & "T23:59:59.000"
    End Sub
    ''' <summary>
    ''' Each optional condition ends with " and ", and the final VehicleId&gt;0 term closes the
    ''' chain. With the checkbox cleared, the result is just that term. The function returns True on
    ''' every path.
    ''' </summary>
    Private Function GetFilterExpressionForVehicleArrayList(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        If chk_FilterVehicle.Checked = True Then
            If txt_VehicleNumber.Text <> "" Then
                ' Doubling single quotes keeps typed text inside the quoted literal. Like with %
                ' on both sides matches the text anywhere in the number.
                FilterExpression &= " VehicleNumber Like '%" & txt_VehicleNumber.Text.Replace("'", "''") & "%' and "
            End If
            If drp_Vehicletype.Text <> "" AndAlso drp_Vehicletype.Text <> "All" Then
                FilterExpression &= " VehicleType='" & drp_Vehicletype.Text.Replace("'", "''") & "' and "
            End If
            If txt_VehicleOwnerName.Text <> "" Then
                FilterExpression &= " VehicleOwnerName Like '%" & txt_VehicleOwnerName.Text.Replace("'", "''") & "%' and "
            End If
        End If
        FilterExpression &= " Vehicles.VehicleId>0"
        Return True
    End Function
    ''' <summary>
    ''' Appends to whatever the caller passes in, which is an empty string from the report button.
    ''' Every added condition ends with " And " for the vehicle part to complete.
    ''' </summary>
    Private Function GetFilterExpressionForLogRecords(ByRef FilterExpression As String) As Boolean
        If txt_ConcernPerson.Text <> "" Then
            FilterExpression &= " EmployeeCode='" & txt_ConcernPerson.Text.Replace("'", "''") & "' And "
        End If
        ' Reads the status combo that the load handler made visible for this title. "All" adds no
        ' status condition.
        If Me.Text = "Frequency of Visit Report Vehiclewise" Then
            If drp_StatuswithoutNotarrived.Text <> "All" Then
                FilterExpression &= " VehicleLogs.Status='" & drp_StatuswithoutNotarrived.Text.Replace("'", "''") & "' And "
            End If
        Else
            If drp_Status.Text <> "All" Then
                FilterExpression &= " VehicleLogs.Status='" & drp_Status.Text.Replace("'", "''") & "' And "
            End If
        End If
        If drp_GateNumber.Text <> "All" Then
            FilterExpression &= " GateNumber='" & drp_GateNumber.Text.Replace("'", "''") & "' And "
        End If
        If drp_PurposeOfEntry.Text <> "All" Then
            FilterExpression &= " PurposeOfEntry='" & drp_PurposeOfEntry.Text.Replace("'", "''") & "' And "
        End If
        Return True
    End Function
    ''' <summary>
    ''' Enables or disables the vehicle number, type and owner controls together. Their values only
    ''' affect the filter while the checkbox is checked.
    ''' </summary>
    Private Sub chk_FilterVehicle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FilterVehicle.CheckedChanged
        If chk_FilterVehicle.Checked = True Then
            Lbl_VehicleNumber.Enabled = True
            txt_VehicleNumber.Enabled = True
            lbl_VehicleType.Enabled = True
            drp_Vehicletype.Enabled = True
            Lbl_VehicleOwnerName.Enabled = True
            txt_VehicleOwnerName.Enabled = True
        Else
            Lbl_VehicleNumber.Enabled = False
            txt_VehicleNumber.Enabled = False
            lbl_VehicleType.Enabled = False
            drp_Vehicletype.Enabled = False
            Lbl_VehicleOwnerName.Enabled = False
            txt_VehicleOwnerName.Enabled = False
        End If
    End Sub
    Private Sub LoadDefaultFilterValues()
        If chk_FilterVehicle.Checked = True Then
            Lbl_VehicleNumber.Enabled = True
            txt_VehicleNumber.Enabled = True
            lbl_VehicleType.Enabled = True
            drp_Vehicletype.Enabled = True
            Lbl_VehicleOwnerName.Enabled = True
            txt_VehicleOwnerName.Enabled = True
        Else
            Lbl_VehicleNumber.Enabled = False
            txt_VehicleNumber.Enabled = False
            lbl_VehicleType.Enabled = False
            drp_Vehicletype.Enabled = False
            Lbl_VehicleOwnerName.Enabled = False
            txt_VehicleOwnerName.Enabled = False
        End If
    End Sub
End Class
