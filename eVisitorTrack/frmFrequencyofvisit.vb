' Lets the user pick a date range and optional vehicle filters, then opens the report viewer for
' how often vehicles visited. On load, the vehicle-type list is filled from the library with "All"
' at the head. On Generate, the dates are checked and turned into range bounds, and a filter
' expression is built from the checked fields. That expression fetches the vehicle list, and the
' list, bounds and expression are passed to a modal viewer.
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmFrequencyofvisit

    Private Sub frmFrequencyofvisit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'get vehicletype
        Me.drp_ReportType.Text = "Vehiclewise"
        LoadVehicleType()
    End Sub

    Private Sub LoadVehicleType()
        Dim objErrorObj As New ErrorObj

        Dim VehicleType As New ArrayList
        ' Added first so it heads the list, and the filter builder treats it as no type
        ' restriction.
        VehicleType.Add("All")

        eTimeTrackLiteLibrary.Manage.VehicleManagement.GetVehicleTypeList(VehicleType, objErrorObj)

        ' An empty message means success; on error the drop-down is left unbound.
        If (objErrorObj.Message <> "") Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            drp_Vehicletype.DataSource = VehicleType


        End If
    End Sub

    Private Sub btn_GenerateReport_Click(sender As Object, e As EventArgs) Handles btn_GenerateReport.Click
        Dim objErrorObj As New ErrorObj
        Dim ToDate As String = ""
        Dim FilterExpression As String = ""
        Dim objUserList As New ArrayList
        Dim objviewer As frmrptViewer
        Dim FinalFromDate As String
        Dim FinalToDate As String
        FinalFromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        FinalToDate = Dtp_Todate.Value.ToString("yyyy-MM-dd")
        ' Only the date parts are compared, so a same-day range is accepted.
        If (CDate(Dtp_FromDate.Value.ToShortDateString) > CDate(Dtp_Todate.Value.ToShortDateString)) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ''Get frequencyofVisit

        GetFromToDate(FinalFromDate, FinalToDate)

        ' GetFromToDate has already replaced the yyyy-MM-dd values with full start and end
        ' timestamps, which are now wrapped in # before reaching the viewer.
        FinalFromDate = "#" + FinalFromDate + "#"
        FinalToDate = "#" + FinalToDate + "#"


        ' The function always returns True, so this block always runs.
        If (GetFilterExpressionForVehicleArrayList(FilterExpression)) Then

            eTimeTrackLiteLibrary.Manage.VehicleManagement.GetVehicleDetailsInArraylist(FilterExpression, objUserList, objErrorObj)


            If (objErrorObj.Message = "") Then
                ' The empty-result check applies only when the lookup reported no error.
                If (objUserList.Count <= 0) Then
                    MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            If (objErrorObj.Message <> "") Then        'a message indicates an error
                MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            objviewer = New frmrptViewer
            objviewer.ReportName = Me.Text
            objviewer.ReportType = drp_ReportType.Text
            objviewer.objVehiclelist = objUserList
            objviewer.FromDate = FinalFromDate
            objviewer.ToDate = FinalToDate
            objviewer.FilterExpression = FilterExpression
            objviewer.Owner = Me
            objviewer.BringToFront()
            ' ShowDialog blocks until the viewer closes, so Dispose runs only afterwards.
            objviewer.ShowDialog()
            objviewer.Dispose()

        End If
    End Sub

    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        '####################################################
        ''To generate 
        'From Date in required format
        Dim FM_Month As String = Me.Dtp_FromDate.Value.Month
        Dim FM_Date As String = Me.Dtp_FromDate.Value.Day.ToString()
        'Ensure Month is in two chars
        If (CInt(FM_Month) < 10) Then
            FM_Month = "0" + FM_Month
        End If

        'Ensure day is in two chars
        If Me.Dtp_FromDate.Value.Day < 10 Then
            FM_Date = ("0" + FM_Date)
        End If

        ' For month 3 and day 5, padding gives "03" and "05", producing a value such as year +
        ' "-03-05T00:00:00.000".
        FromDate = Me.Dtp_FromDate.Value.Year.ToString() + "-" + FM_Month + "-" + FM_Date + "T00:00:00.000"

        'To Date in required format
        Dim TM_Month As String = Me.Dtp_Todate.Value.Month
        Dim TM_Date As String = Me.Dtp_Todate.Value.Day
        If (CInt(TM_Month) < 10) Then
            TM_Month = "0" + TM_Month
        End If
        'Ensure day is in two chars
        If (Me.Dtp_Todate.Value.Day < 10) Then
            TM_Date = ("0" + TM_Date)
        End If

        ' Ending at 23:59:59 makes the range include the whole last day.
        ToDate = Me.Dtp_Todate.Value.Year.ToString() + "-" + TM_Month + "-" + TM_Date + "T23:59:59.000"
    End Sub

    Private Function GetFilterExpressionForVehicleArrayList(ByRef FilterExpression As String) As Boolean
        ' Cleared because the ByRef argument may arrive with earlier content.
        FilterExpression = ""

        If Me.chk_FilterVehicle.Checked = True Then

            If (Me.txt_VehicleNumber.Text <> "") Then
                ' Each clause ends in " and " so clauses can be chained, and single quotes are
                ' doubled to keep the literal intact.
                FilterExpression += " VehicleNumber='" + Me.txt_VehicleNumber.Text.Replace("'", "''") + "' and "
            End If

            If (Me.drp_Vehicletype.Text <> "" AndAlso Me.drp_Vehicletype.Text <> "All") Then
                FilterExpression += " VehicleType='" + Me.drp_Vehicletype.Text.Replace("'", "''") + "' and "
            End If

            If (Me.txt_VehicleOwnerName.Text <> "") Then
                FilterExpression += " VehicleOwnerName='" + Me.txt_VehicleOwnerName.Text.Replace("'", "''") + "' and "
            End If
        End If

        ' Always appended, so the trailing " and " of any clause is closed; for number ABC alone
        ' the result is " VehicleNumber='ABC' and  Vehicles.VehicleId>0".
        FilterExpression += " Vehicles.VehicleId>0"

        Return True

    End Function
End Class
