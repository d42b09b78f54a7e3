' Builds the filter for the visitor reports and opens the report viewer with it. On load, the
' lookup lists are filled, each headed by an "All" entry, and then LoadDefaults resets every
' field. Generate builds a text expression from the date range and the chosen criteria, each
' ending in " and ". The form's own caption picks the mode: the "Visitor Logs Frequency Report"
' caption also collects matching visitor ids into the shared arrVisitors list and hides the report
' type choice. The dates, report type, expression and id list are handed to frmrptViewer, which is
' shown as a dialog.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmReportFilterVisitors
    Private Sub frmReportFilterVisitors_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadToMeetCompany()
        LoadToMeetDepartment()
        LoadGateNo()
        LoadToMeetPurpose()
        LoadVisitorCompany()
        LoadVisitorType()
        LoadDefaults()
    End Sub

    ''' <summary>
    ''' Each criterion adds a clause ending in " and ", and the final "VisitorLogId &gt;0" closes
    ''' the chain so the expression never ends on a dangling "and". For example, with only visitor
    ''' name "ab" set, the result is the two date clauses, then " VisitorName Like '%ab%' and ",
    ''' then "  VisitorLogId &gt;0 ". Single quotes in user text are doubled so a value with an
    ''' apostrophe stays inside its quoted literal.
    ''' </summary>
    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)
        FilterExpression = ""

        DateWiseFilterExpression(FilterExpression)

        ' Visitor criteria apply only while the box is ticked, whatever the text boxes still hold.
        If chk_FilterVisitor.Checked Then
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

        If chk_filterToMeet.Checked Then
            If Trim(txt_EmployeeName.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeName Like '%" & Replace(Trim(txt_EmployeeName.Text), "'", "''") & "%' and "
            End If

            ' Id 0 is the "All" placeholder that LoadToMeetCompany puts first, so 0 means no
            ' company restriction.
            If drp_company.SelectedValue <> 0 Then
                FilterExpression = FilterExpression & " CompanyId= " & CInt(drp_company.SelectedValue) & " and "
            End If
            If drp_department.SelectedValue <> 0 Then
                FilterExpression = FilterExpression & " DepartmentId = " & CInt(drp_department.SelectedValue) & " and "
            End If
        End If
        ' Unlike the other lists, Purpose is tested on SelectedItem but written from Text.
        If drp_purpose.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " Purpose = '" & Replace(Trim(drp_purpose.Text), "'", "''") & "' and "
        End If

        If drp_status.Text <> "All" Then
            FilterExpression = FilterExpression & " VisitorStatus = '" & Replace(Trim(drp_status.Text), "'", "''") & "' and "
        End If
        If drp_GateNo.Text <> "All" Then
            FilterExpression = FilterExpression & " GateNo = '" & Replace(Trim(drp_GateNo.Text), "'", "''") & "' and "
        End If

        FilterExpression = FilterExpression & "  VisitorLogId >0 "
    End Sub

    Private Sub DateWiseFilterExpression(ByRef FilterExpression As String)
        ' Zero-padded yyyy-MM-dd strings compare in the same order as the dates, so this string
        ' test matches a date test. It only shows the message; btn_generate_Click repeats the test
        ' to stop the report.
        If CDate(dtp_fromDate.Text).ToString("yyyy-MM-dd") > CDate(dtp_todate.Text).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

        ' The from bound starts at midnight and the to bound ends at 23:59:59, so choosing the
        ' same day for both covers that whole day.
        FilterExpression = FilterExpression & " VisitorInTime >= #" & Me.dtp_fromDate.Value.ToString("yyyy-MM-dd") & " 00:00:00 # And "
        FilterExpression = FilterExpression & " VisitorInTime <= #" & Me.dtp_todate.Value.ToString("yyyy-MM-dd") & " 23:59:59 # and "
    End Sub

    ''' <summary>
    ''' This runs after every list is bound, so setting Text to "All" selects the placeholder entry
    ''' added at the head of each list.
    ''' </summary>
    Private Sub LoadDefaults()
        drp_GateNo.Text = "All"
        drp_purpose.Text = "All"
        drp_status.Text = "All"
        drp_department.Text = "All"
        drp_company.Text = "All"
        txt_Visitorname.Text = ""
        txt_EmployeeName.Text = ""
        dtp_fromDate.Value = Now
        dtp_todate.Value = Now
        drp_VisitorCompany.Text = "All"
        drp_ReportType.Text = "Date Wise"
        lbl_ReportName.Text = Me.Text
        ' The frequency report has no report type choice, so its selector and label are hidden.
        If Me.Text = "Visitor Logs Frequency Report" Then
            drp_ReportType.Visible = False
            lbl_ReportType.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A RecordList with Id 0 and Name "All" goes first, so SelectedValue 0 stands for every
    ''' company. The login user's AccessInvisible and CompanyIdList are passed on to the company
    ''' lookup.
    ''' </summary>
    Private Sub LoadToMeetCompany()
        Dim objErrorobj As Object = New ErrorObj
        Dim lstCompanyList As ArrayList
        lstCompanyList = New ArrayList
        Dim objListItem As RecordList
        objListItem = New RecordList
        objListItem.Id = 0
        objListItem.Name = "All"
        lstCompanyList.Add(objListItem)
        Manage.CompanyManagement.GetCompanyNamesList(lstCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objErrorobj)
        ' On an error the method returns before binding, so drp_company keeps no data source.
        If objErrorobj.Message <> "" Then
            MessageBox.Show(objErrorobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If lstCompanyList.Count > 0 Then
            drp_company.DataSource = lstCompanyList
            drp_company.ValueMember = "Id"
            drp_company.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' This uses the same Id 0 "All" head entry as the company list, which GenerateFilterExpression
    ''' reads as no department filter.
    ''' </summary>
    Private Sub LoadToMeetDepartment()
        Dim objErrorobj As New ErrorObj
        Dim lstDepartmentList As New ArrayList
        Dim objListitem As New RecordList
        objListitem.Id = 0
        objListitem.Name = "All"
        lstDepartmentList.Add(objListitem)
        Manage.DepartmentManagement.GetDepartmentNamesList(lstDepartmentList, objErrorobj)
        If objErrorobj.Message <> "" Then
            MessageBox.Show(objErrorobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_department.DataSource = lstDepartmentList
            drp_department.ValueMember = "Id"
            drp_department.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' Each of the plain string lists starts with "All", the text GenerateFilterExpression compares
    ''' against to skip a criterion.
    ''' </summary>
    Private Sub LoadToMeetPurpose()
        Dim objErrorobj As New ErrorObj
        Dim lstPurpose As New ArrayList
        lstPurpose.Add("All")
        Manage.VisitorManagement.GetDistinctPurpose(lstPurpose, objErrorobj)
        If objErrorobj.Message <> "" Then
            MessageBox.Show(objErrorobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_purpose.DataSource = lstPurpose
        End If
    End Sub
    Private Sub LoadVisitorCompany()
        Dim objErrorobj As New ErrorObj
        Dim lstCompany As New ArrayList
        lstCompany.Add("All")
        Manage.VisitorManagement.GetDistinctVisitorCompany(lstCompany, objErrorobj)
        If objErrorobj.Message <> "" Then
            MessageBox.Show(objErrorobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_VisitorCompany.DataSource = lstCompany
        End If
    End Sub
    Private Sub LoadGateNo()
        Dim objErrorobj As New ErrorObj
        Dim lstGateNo As New ArrayList
        lstGateNo.Add("All")
        Manage.VisitorManagement.GetDistinctGateNo(lstGateNo, objErrorobj)
        If objErrorobj.Message <> "" Then
            MessageBox.Show(objErrorobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_GateNo.DataSource = lstGateNo
        End If
    End Sub
    Private Sub LoadVisitorType()
        Dim objErrorobj As New ErrorObj
        Dim lstVisitorType As New ArrayList
        lstVisitorType.Add("All")
        Manage.VisitorManagement.GetDistinctVisitorType(lstVisitorType, objErrorobj)
        If objErrorobj.Message <> "" Then
            MessageBox.Show(objErrorobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_VisitorType.DataSource = lstVisitorType
        End If

    End Sub
    ''' <summary>
    ''' Enabling the group only controls input. GenerateFilterExpression reads the check box itself.
    ''' </summary>
    Private Sub chk_FilterVisitor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_FilterVisitor.CheckedChanged
        If chk_FilterVisitor.Checked Then
            grb_Visitor.Enabled = True
        Else
            grb_Visitor.Enabled = False
        End If
    End Sub

    Private Sub chk_filterToMeet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_filterToMeet.CheckedChanged
        If chk_filterToMeet.Checked Then
            grb_Tomeet.Enabled = True
        Else
            grb_Tomeet.Enabled = False
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The viewer receives arrVisitors, which is reset to a new list on each click, so ids from an
    ''' earlier run are not carried over.
    ''' </summary>
    Private Sub btn_generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_generate.Click
        Dim reportType = drp_ReportType.Text
        Dim FilterExpression As String = ""
        arrVisitors = New Collections.ArrayList
        ' In frequency mode the id list is built first, from the still empty FilterExpression,
        ' before GenerateFilterExpression fills it.
        If Me.Text = "Visitor Logs Frequency Report" Then
            GetVisitorList(FilterExpression, arrVisitors)
        End If

        GenerateFilterExpression(FilterExpression)
        ' GenerateFilterExpression has already shown the date-order message, so this exit is
        ' silent.
        If CDate(dtp_fromDate.Text).ToString("yyyy-MM-dd") > CDate(dtp_todate.Text).ToString("yyyy-MM-dd") Then
            Exit Sub
        End If
        Dim ViewerObj As New frmrptViewer
        ViewerObj.ReportName = Me.Text
        ViewerObj.arrVisitors = arrVisitors
        ViewerObj.ReportType = drp_ReportType.Text
        ' The frequency report gets an empty ReportType instead of the hidden selector's value.
        If Me.Text = "Visitor Logs Frequency Report" Then
            ViewerObj.ReportType = ""
        End If
        ViewerObj.FromDate = dtp_fromDate.Value.ToString("yyyy-MM-dd")
        ViewerObj.ToDate = dtp_todate.Value.ToString("yyyy-MM-dd")
        ViewerObj.FilterExpression = FilterExpression
        ' ShowDialog blocks until the viewer closes, and only then is the viewer disposed.
        ViewerObj.ShowDialog()
        ViewerObj.Dispose()
    End Sub


    ''' <summary>
    ''' This list is shared between btn_generate_Click, which creates it, and GetVisitorList, which
    ''' fills it through its ByRef parameter.
    ''' </summary>
    Dim arrVisitors As New System.Collections.ArrayList
    ''' <summary>
    ''' This repeats only the visitor-side clauses of GenerateFilterExpression and closes them with
    ''' "VisitorId&gt;0". The matching ids are then loaded into arrVisitors. Because
    ''' FilterExpression is ByVal, these clauses do not change the caller's string.
    ''' </summary>
    Private Sub GetVisitorList(ByVal FilterExpression As String, ByRef arrVisitors As ArrayList)
        If chk_FilterVisitor.Checked Then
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
        FilterExpression = FilterExpression & " VisitorId>0 "

        Dim objError As New ErrorObj
        Manage.VisitorManagement.GetarrVisitorIdWithFilterExperession(arrVisitors, FilterExpression, objError)
        ' On a lookup error the message is shown, but the caller still goes on to open the viewer
        ' with whatever arrVisitors holds.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub


End Class
