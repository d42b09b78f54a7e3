' The form collects a date range plus optional vehicle and visitor filters, and it opens the
' report viewer with them. On load it sets the vehicle controls to match their check box and fills
' the vehicle type, visitor company and visitor type drop-downs, each with "All" first. When
' Generate is clicked, the dates are checked and turned into day-start and day-end timestamps
' wrapped in # signs. Two filter strings are built from the checked filter groups, and everything
' is handed to a new frmrptViewer shown modally.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

Public Class frmReportFilterNoOfLogsCount

    Private Sub frmReportFilterNoOfLogsCount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDefaultFilterValues()
        Call LoadVehicleType()
        Call LoadVisitorCompany()
        Call LoadVisitorType()
    End Sub

#Region "Generate Report "
    Private Sub btn_generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_generate.Click
        Dim FromDate As String
        Dim ToDate As String
        Dim FilterExpressionForVehicle As String = ""
        Dim FilterExpressionForVisitor As String = ""
        Dim Errobj As New ErrorObj()
        Dim VehicleList As New ArrayList()
        Dim frm As New frmrptViewer()
        FromDate = dtp_fromDate.Value.ToString("yyyy-MM-dd")
        ToDate = dtp_todate.Value.ToString("yyyy-MM-dd")
        ' Only the date parts are compared, so a range that starts and ends on the same day passes
        ' whatever times the pickers hold.
        If CDate(dtp_fromDate.Value.ToShortDateString) > CDate(dtp_todate.Value.ToShortDateString) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' GetFromToDate overwrites both strings through ByRef, so the range runs from the first
        ' moment of the from-day to the last second of the to-day. This means records from the
        ' whole end day are included.
        Call GetFromToDate(FromDate, ToDate)
        ' The viewer receives the timestamps already enclosed in # delimiters.
        FromDate = "#" & FromDate & "#"
        ToDate = "#" & ToDate & "#"
        ' Both builders run even when their check boxes are clear, because each one always returns
        ' at least its fixed Id condition.
        Call GenerateFilterExpressionForVehicle(FilterExpressionForVehicle)
        Call GenerateFilterExpressionForVisitor(FilterExpressionForVisitor)
        frm.ReportName = Me.Text
        frm.FromDate = FromDate
        frm.ToDate = ToDate
        frm.VehicleFilterExpression = FilterExpressionForVehicle
        frm.VisitorFilterExpression = FilterExpressionForVisitor
        ' Setting Owner ties the viewer to this form, and ShowDialog blocks here until the viewer
        ' is closed.
        frm.Owner = Me
        frm.BringToFront()
        frm.ShowDialog()
    End Sub
#End Region

#Region "Enabling and Disabling of the Group Box "
    ''' <summary>
    ''' Vehicle controls are toggled one by one, while the visitor filters are switched through
    ''' their whole group box.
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

    Private Sub chk_FilterVisitor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FilterVisitor.CheckedChanged
        If chk_FilterVisitor.Checked = True Then
            grb_Visitor.Enabled = True
        Else
            grb_Visitor.Enabled = False
        End If
    End Sub

#End Region

#Region "Load Default Filter Values"

    ''' <summary>
    ''' The check box handler's logic is repeated at load so the controls match the check box's
    ''' starting state before any CheckedChanged event fires.
    ''' </summary>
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

    ''' <summary>
    ''' Month and day below 10 get a leading zero. For example, month 3 and day 5 become "03" and
    ''' "05", giving a fixed yyyy-MM-dd prefix before the time part.
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        Dim strDay, strMonth As String
        strMonth = dtp_fromDate.Value.Month
        strDay = dtp_fromDate.Value.Day.ToString
        If CInt(strMonth) < 10 Then strMonth = "0" & strMonth
        If dtp_fromDate.Value.Day < 10 Then strDay = "0" & strDay
        FromDate = dtp_fromDate.Value.Year.ToString & "-" & strMonth & "-" & strDay & "T00:00:00.000"
        strMonth = dtp_todate.Value.Month
        strDay = dtp_todate.Value.Day
        If CInt(strMonth) < 10 Then strMonth = "0" & strMonth
        If dtp_todate.Value.Day < 10 Then strDay = "0" & strDay
        ToDate = dtp_todate.Value.Year.ToString & "-" & strMonth & "-" & strDay & "T23:59:59.000"
    End Sub

    ''' <summary>
    ''' "All" is added before the library fills the list, so it is the first and default entry, and
    ''' the filter builder reads it as no restriction. On error the message is shown and DataSource
    ''' is left unset.
    ''' </summary>
    Private Sub LoadVehicleType()
        Dim Errobj As New ErrorObj()
        Dim lst As New ArrayList()
        lst.Add("All")
        Call VehicleManagement.GetVehicleTypeList(lst, Errobj)
        If Errobj.Message <> "" Then
            MessageBox.Show(Errobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Vehicletype.DataSource = lst
    End Sub

    Private Sub LoadVisitorType()
        Dim Errobj As New ErrorObj()
        Dim lst As New ArrayList()
        lst.Add("All")
        Call VisitorManagement.GetDistinctVisitorType(lst, Errobj)
        If Errobj.Message <> "" Then
            MessageBox.Show(Errobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_VisitorType.DataSource = lst
    End Sub

    Private Sub LoadVisitorCompany()
        Dim Errobj As New ErrorObj()
        Dim lst As New ArrayList()
        lst.Add("All")
        Call VisitorManagement.GetDistinctVisitorCompany(lst, Errobj)
        If Errobj.Message <> "" Then
            MessageBox.Show(Errobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_VisitorCompany.DataSource = lst
    End Sub

#End Region

#Region "Create Filter Expression"
    ''' <summary>
    ''' The result is built as a chain of conditions that each end in " and ", closed by a fixed
    ''' final condition. Single quotes in user text are doubled. For example, number AB with type
    ''' Car gives " VehicleNumber Like '%AB%' and  VehicleType='Car' and  Vehicles.VehicleId&gt;0".
    ''' The function always returns True.
    ''' </summary>
    Private Function GenerateFilterExpressionForVehicle(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        If chk_FilterVehicle.Checked = True Then
            If txt_VehicleNumber.Text <> "" Then
                FilterExpression = FilterExpression & " VehicleNumber Like '%" & Replace(txt_VehicleNumber.Text, "'", "''") & "%' and "
            End If
            If drp_Vehicletype.Text <> "" AndAlso drp_Vehicletype.Text <> "All" Then
                FilterExpression = FilterExpression & " VehicleType='" & Replace(drp_Vehicletype.Text, "'", "''") & "' and "
            End If
            If txt_VehicleOwnerName.Text <> "" Then
                FilterExpression = FilterExpression & " VehicleOwnerName Like '%" & Replace(txt_VehicleOwnerName.Text, "'", "''") & "%' and "
            End If
        End If
        ' This trailing condition completes the last " and " and keeps the expression valid when
        ' no vehicle filter is active.
        FilterExpression = FilterExpression & " Vehicles.VehicleId>0"
        Return True
    End Function

    ''' <summary>
    ''' Works like the vehicle builder, but it trims the entered text and compares the drop-downs
    ''' only against "All".
    ''' </summary>
    Private Sub GenerateFilterExpressionForVisitor(ByRef FilterExpression As String)
        FilterExpression = ""
        If chk_FilterVisitor.Checked = True Then
            If Trim(txt_Visitorname.Text) <> "" Then
                FilterExpression = FilterExpression & " VisitorName Like '%" & Replace(Trim(txt_Visitorname.Text), "'", "''") & "%' and "
            End If
            If Trim(drp_VisitorCompany.Text) <> "All" Then
                FilterExpression = FilterExpression & " VisitorCompany = '" & Replace(Trim(drp_VisitorCompany.Text), "'", "''") & "' and "
            End If
            If Trim(drp_VisitorType.Text) <> "All" Then
                FilterExpression = FilterExpression & " VisitorType = '" & Replace(Trim(drp_VisitorType.Text), "'", "''") & "' and "
            End If
        End If
        ' This ends the visitor chain the same way the VehicleId condition ends the vehicle one.
        FilterExpression = FilterExpression & "  VisitorLogId >0 "
    End Sub
#End Region

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
