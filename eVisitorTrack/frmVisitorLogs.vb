' Lists visitor logs in a grid filtered by the controls on the form, and lets a user add or edit
' entries through a modal dialog and delete them after a confirmation. Load fills five drop-downs
' from the library, each headed by an "All" entry, then sets defaults, then sets InitialFlag so
' PopulateDatagrid starts querying. Each successful change reloads the drop-downs and the grid and
' reselects the affected row. PopulateDatagrid turns the filter controls into one expression
' string and passes it to VisitorManagement. Separately, a timer starts a worker thread that finds
' access card assignments whose validity period excludes today, removes the holder's enrolment
' from each assigned terminal and deletes the assignment, while IsThreadRunning keeps a second
' worker from starting.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Utilities.CommonFunctions

Imports eTimeTrackLiteLibrary.Manage
Public Class frmVisitorLogs
    ''' <summary>
    ''' Set by the timer before the worker starts and cleared in the worker's Finally block; while
    ''' it is True, ticks start no new check.
    ''' </summary>
    Dim IsThreadRunning As Boolean = False
    ''' <summary>
    ''' Stays False until Load has bound the drop-downs and set defaults, so PopulateDatagrid does
    ''' not query with half-initialised filter controls.
    ''' </summary>
    Dim InitialFlag As Boolean = False

    ''' <summary>
    ''' Order matters here: the drop-downs must be bound before LoadDefaults selects "All" in them,
    ''' and the flag must be set before PopulateDatagrid, or the first query would be skipped.
    ''' </summary>
    Private Sub frmVisitorLogs_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadToMeetCompany()
        LoadToMeetDepartment()
        LoadGateNo()
        LoadToMeetPurpose()
        LoadVisitorCompany()
        LoadDefaults()
        InitialFlag = True
        dg_VisitorLogs.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Only disables the buttons the logged-in user lacks permission for and never enables any, so
    ''' it must run after PopulateDatagrid's enabling step to keep denied buttons off.
    ''' </summary>
    Private Sub EnableDisableButtons()
        If Not objLoginUser.PermissionNameList.Contains("AddVisitors") Then
            btn_Add.Enabled = False
        End If
        If Not objLoginUser.PermissionNameList.Contains("EditVisitors") Then
            btn_Edit.Enabled = False
        End If
        If Not objLoginUser.PermissionNameList.Contains("DeleteVisitors") Then
            btn_Delete.Enabled = False
        End If
    End Sub

    Private Sub btn_Add_Click(sender As System.Object, e As System.EventArgs) Handles btn_Add.Click
        ' The dialog reports a save through Isdirty; only then are the lists and the grid rebuilt.
        Dim objadd As New frmAddVisirorLogs
        objadd.Owner = Me
        objadd.ShowDialog()
        If objadd.Isdirty Then
            ' The drop-downs are reloaded as well, because a saved log can add a new purpose, gate
            ' number or visitor company to the distinct lists.
            LoadToMeetCompany()
            LoadToMeetDepartment()
            LoadGateNo()
            LoadToMeetPurpose()
            LoadVisitorCompany()
            PopulateDatagrid()
            ' After the dialog closes, its record holds the Id of the saved log, which is used to
            ' reselect that row in the rebuilt grid.
            SelectItemRowInDatagrid(dg_VisitorLogs, objadd.objVisitorLogs.VisitorLogId)
            dg_VisitorLogs.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click
        Dim objadd As New frmAddVisirorLogs
        objadd.Owner = Me
        ' Preloads the dialog's record with the Id column of the first selected row, so the dialog
        ' works on that existing log. This needs a selected row, and PopulateDatagrid disables
        ' Edit when the grid is empty.
        objadd.objVisitorLogs.VisitorLogId = dg_VisitorLogs.SelectedRows(0).Cells("Id").Value
        objadd.ShowDialog()
        If objadd.Isdirty Then
            LoadToMeetCompany()
            LoadToMeetDepartment()
            LoadGateNo()
            LoadToMeetPurpose()
            LoadVisitorCompany()
            PopulateDatagrid()
            SelectItemRowInDatagrid(dg_VisitorLogs, objadd.objVisitorLogs.VisitorLogId)
            dg_VisitorLogs.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(sender As System.Object, e As System.EventArgs) Handles btn_Delete.Click
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim iResult As Int32
        Dim VisitorLogId As Integer
        ' Nothing is deleted unless the user answers Yes.
        Dim result As Integer = MessageBox.Show("Are you sure you want to delete?", "Delete Visitor Log", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            ' The Id is read from the row that holds the first selected cell.
            VisitorLogId = dg_VisitorLogs.Rows(dg_VisitorLogs.SelectedCells.Item(0).RowIndex).Cells("Id").Value
            iResult = VisitorManagement.DeleteVisitorLogs(VisitorLogId, objErr)
            ' The library reports failure through objErr.Message rather than the return value, and
            ' any non-empty message is shown as an error.
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Visitor Log Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadToMeetCompany()
                LoadToMeetDepartment()
                LoadGateNo()
                LoadToMeetPurpose()
                LoadVisitorCompany()
                PopulateDatagrid()
                SelectItemRowInDatagrid(dg_VisitorLogs, VisitorLogId)
                dg_VisitorLogs.Select()
            End If

        End If
    End Sub

    Private Sub PopulateDatagrid()
        ' Before Load sets InitialFlag no query runs, but permissions are still applied at the
        ' end.
        If InitialFlag Then
            Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Dim ArrVisitorLogs As New DataView
            Dim iResult As Integer
            Dim FilterExpression As String
            FilterExpression = ""
            GenerateFilterExpression(FilterExpression)
            iResult = VisitorManagement.GetVisitorLogsWithFilterExperession(ArrVisitorLogs, FilterExpression, objErr)
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Any row whose out time falls on 1900-01-01 has VisitorOutTime replaced by
                ' DBNull, so the grid shows that cell blank; other dates are left unchanged.
                For i As Integer = 0 To ArrVisitorLogs.Count - 1 Step 1
                    If CDate(ArrVisitorLogs(i)("VisitorOutTime")).ToString("yyyy-MM-dd") = "1900-01-01" Then
                        ArrVisitorLogs(i)("VisitorOutTime") = DBNull.Value
                    End If
                Next
                dg_VisitorLogs.DataSource = ArrVisitorLogs
                lbl_TotalRecords.Text = "Total Records :  " & ArrVisitorLogs.Count
                ' An empty result disables Edit and Delete, which both read the selected row.
                ' EnableDisableButtons then turns off whatever the user may not use.
                If ArrVisitorLogs.Count = 0 Then
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                Else
                    btn_Edit.Enabled = True
                    btn_Delete.Enabled = True
                End If

            End If
        End If
        EnableDisableButtons()
    End Sub

    ''' <summary>
    ''' Builds a chain of conditions that each end in "and", and the closing VisitorLogId &gt;0 term
    ''' completes the last one. Single quotes in typed text are doubled, so O'Brien in the name box
    ''' becomes VisitorName Like '%O''Brien%' and, which is a substring match.
    ''' </summary>
    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)
        FilterExpression = ""
        DateWiseFilterExpression(FilterExpression)
        If Trim(txt_Visitorname.Text) <> "" Then
            FilterExpression += " VisitorName Like '%" & Replace(Trim(txt_Visitorname.Text), "'", "''") & "%' and "
        End If
        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression += " EmployeeName Like '%" & Replace(Trim(txt_EmployeeName.Text), "'", "''") & "%' and "
        End If
        ' Each text filter applies only when the selection is not the "All" entry that its loader
        ' puts first.
        If Trim(drp_VisitorCompany.Text) <> "All" Then
            FilterExpression += " VisitorCompany = '" & Replace(Trim(drp_VisitorCompany.Text), "'", "''") & "' and "
        End If
        ' A SelectedValue of 0 is the "All" record inserted by LoadToMeetCompany or
        ' LoadToMeetDepartment, so 0 adds no company or department condition.
        If drp_company.SelectedValue <> 0 Then
            FilterExpression += " CompanyId= " & CInt(drp_company.SelectedValue) & " and "
        End If
        If drp_department.SelectedValue <> 0 Then
            FilterExpression += " DepartmentId = " & CInt(drp_department.SelectedValue) & " and "
        End If
        ' Purpose is checked through SelectedItem because its list is bound to plain strings.
        If drp_purpose.SelectedItem <> "All" Then
            FilterExpression += " Purpose = '" & Replace(Trim(drp_purpose.Text), "'", "''") & "' and "
        End If
        If drp_status.Text <> "All" Then
            FilterExpression += " VisitorStatus = '" & Replace(Trim(drp_status.Text), "'", "''") & "' and "
        End If
        If drp_GateNo.Text <> "All" Then
            FilterExpression += " GateNo = '" & Replace(Trim(drp_GateNo.Text), "'", "''") & "' and "
        End If
        FilterExpression += "  VisitorLogId >0 "
    End Sub

    ''' <summary>
    ''' Adds a whole-day range on VisitorInTime, from 00:00:00 of the from date through 23:59:59 of
    ''' the to date, written as #-delimited date literals. If the from date is later than the to
    ''' date, only a message is shown and the range is still added, so no row can match.
    ''' </summary>
    Private Sub DateWiseFilterExpression(ByRef FilterExpression As String)
        ' Both sides are formatted as yyyy-MM-dd, where string order follows date order, so this
        ' compares calendar days and ignores the time of day.
        If CDate(dtp_fromDate.Text).ToString("yyyy-MM-dd") > CDate(dtp_todate.Text).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        FilterExpression += " VisitorInTime >= #" & dtp_fromDate.Value.ToString("yyyy-MM-dd") & " 00:00:00 # And "
        FilterExpression += " VisitorInTime <= #" & dtp_todate.Value.ToString("yyyy-MM-dd") & " 23:59:59 # and "
    End Sub

    ''' <summary>
    ''' Puts every filter back to "All" and uses today for both ends of the date range, so the
    ''' default grid shows visits that began today.
    ''' </summary>
    Private Sub LoadDefaults()
        drp_GateNo.Text = "All"
        drp_purpose.Text = "All"
        drp_status.Text = "All"
        drp_department.Text = "All"
        drp_company.Text = "All"
        txt_Visitorname.Text = ""
        txt_EmployeeName.Text = ""
        dtp_fromDate.Value = Now()
        dtp_todate.Value = Now()
        drp_VisitorCompany.Text = "All"
    End Sub

    ''' <summary>
    ''' The "All" record with Id 0 is added before the library appends the companies, which keeps it
    ''' first and gives GenerateFilterExpression its no-filter value.
    ''' </summary>
    Private Sub LoadToMeetCompany()
        Dim iResult As Integer
        Dim objError As Object = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CompanyList As New ArrayList
        Dim objCompanyAll As New Data.Common.RecordList
        objCompanyAll.Id = 0
        objCompanyAll.Name = "All"
        CompanyList.Add(objCompanyAll)
        ' The list is narrowed using the logged-in user's AccessInvisible flag and company ID
        ' list.
        iResult = CompanyManagement.GetCompanyNamesList(CompanyList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CompanyList.Count > 0 Then
                drp_company.DataSource = CompanyList
                drp_company.ValueMember = "Id"
                drp_company.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadToMeetDepartment()
        Dim iResult As Integer
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DepartmentList As New ArrayList
        Dim objDepartmentList As New Data.Common.RecordList
        objDepartmentList.Id = 0
        objDepartmentList.Name = "All"
        DepartmentList.Add(objDepartmentList)
        iResult = DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_department.DataSource = DepartmentList
            drp_department.ValueMember = "Id"
            drp_department.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' The purpose, visitor company and gate lists are plain strings headed by "All" and filled by
    ''' the library's distinct-value calls.
    ''' </summary>
    Private Sub LoadToMeetPurpose()
        Dim iResult As Integer
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim PurposeList As New ArrayList
        PurposeList.Add("All")
        iResult = VisitorManagement.GetDistinctPurpose(PurposeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_purpose.DataSource = PurposeList
        End If
    End Sub

    Private Sub LoadVisitorCompany()
        Dim iResult As Integer
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim PurposeList As New ArrayList
        PurposeList.Add("All")
        iResult = VisitorManagement.GetDistinctVisitorCompany(PurposeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_VisitorCompany.DataSource = PurposeList
        End If
    End Sub

    Private Sub LoadGateNo()
        Dim iResult As Integer
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim PurposeList As New ArrayList
        PurposeList.Add("All")
        iResult = VisitorManagement.GetDistinctGateNo(PurposeList, objError)
        If objError.Message <> "" Then
            ' On an error the drop-down keeps the list it already had, because its DataSource is
            ' not replaced.
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_GateNo.DataSource = PurposeList
        End If
    End Sub


    Private Sub btn_Filter_Click(sender As System.Object, e As System.EventArgs) Handles btn_Filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_Reset_Click(sender As System.Object, e As System.EventArgs) Handles btn_Reset.Click
        ' Reset restores the default filters and queries again, so the grid goes back to today's
        ' visits.
        LoadDefaults()
        PopulateDatagrid()
    End Sub

    Private Sub dg_VisitorLogs_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_VisitorLogs.CellContentClick

    End Sub

    Private Sub Tmr_CheckCardValidity_Tick(sender As System.Object, e As System.EventArgs) Handles Tmr_CheckCardValidity.Tick
        ' A tick is ignored while an earlier check is still running. The flag is set before Start,
        ' so a tick that arrives before the thread begins cannot start a second worker.
        If IsThreadRunning Then
            Exit Sub
        End If
        Dim objThread As New Threading.Thread(AddressOf CheckCardValidity)
        ' The thread runs in a single-threaded apartment because it hosts the terminal's ActiveX
        ' control.
        objThread.SetApartmentState(Threading.ApartmentState.STA)
        IsThreadRunning = True
        objThread.Start()
    End Sub

    Public Sub CheckCardValidity()
        IsThreadRunning = True
        Try
        Dim CZKEM1 As Axzkemkeeper.AxCZKEM
        Dim AccessCardDevicesToDelete As New DataView
        Dim iresult As Integer
        Dim objerr As New Data.Common.ErrorObj
        Dim FilterExpression As String
        FilterExpression = ""
        ' Selects card-device assignments whose FromDate to Todate range does not contain today,
        ' whether that range has already ended or not yet begun.
        FilterExpression = " #" & Now.ToString("yyyy-MM-dd") & "#  not between FromDate and Todate "
        iresult = AccessCardManagement.GetAccessCardDevicesWithFilterExperession(AccessCardDevicesToDelete, FilterExpression, objerr)
        ' If the lookup gave no table, nothing is removed. ToTable makes the loop run over a copy
        ' of the view's rows.
        If AccessCardDevicesToDelete.Table IsNot Nothing Then
            For Each AccessCardDeviceRow As DataRow In AccessCardDevicesToDelete.ToTable.Rows
                Dim IpAddress As String = AccessCardDeviceRow.Item("IpAddress").ToString
                Dim ConnectionType As String = AccessCardDeviceRow.Item("ConnectionType").ToString
                Dim CommKey As String = AccessCardDeviceRow.Item("CommKey").ToString
                Dim AccessCardId As String = AccessCardDeviceRow.Item("AccessCardId").ToString
                Dim AccessCardDeviceId As String = AccessCardDeviceRow.Item("AccessCardDeviceId").ToString
                objerr = New Data.Common.ErrorObj
                ' The assignment is removed only after the terminal step, so a row whose connection
                ' fails stays and is tried again on a later check.
                CZKEM1 = New Axzkemkeeper.AxCZKEM
                ' CreateControl creates the ActiveX object so its methods can be called without
                ' placing the control on a form.
                CZKEM1.CreateControl()

                ' Only the exact text "Tcp/IP" selects a network connection to the row's IP
                ' address on port 4370; any other value connects over USB to machine number 1.
                If ConnectionType = "Tcp/IP" Then
                    If Not CZKEM1.Connect_Net(IpAddress, 4370) Then
                        CZKEM1.Dispose()
                        Continue For
                    End If
                Else
                    If Not CZKEM1.Connect_USB(1) Then
                        CZKEM1.Dispose()
                        Continue For
                    End If
                End If

                objerr = New Data.Common.ErrorObj
                Dim VisitorId As Integer = 0
                VisitorManagement.GetVisitorIdByAccessCaerdId(VisitorId, AccessCardId, objerr)
                ' When the visitor lookup fails, the terminal is released and the row is skipped,
                ' which leaves the assignment for a later tick.
                If objerr.Message <> "" Then
                    CZKEM1.Disconnect()
                    CZKEM1.Dispose()
                    Continue For
                End If
                ' TFT terminals take the SSR_ delete call; other models take the older one. A card
                ' that no visitor holds has no user on the terminal.
                If VisitorId <> 0 AndAlso CZKEM1.IsTFTMachine(1) Then
                    CZKEM1.SSR_DeleteEnrollData(1, VisitorId, 12)
                ElseIf VisitorId <> 0 Then
                    CZKEM1.DeleteEnrollData(1, VisitorId, 1, 12)
                End If
                CZKEM1.Disconnect()
                CZKEM1.Dispose()
                objerr = New Data.Common.ErrorObj
                AccessCardManagement.DeleteAssignAccessCard(AccessCardDeviceId, objerr)
            Next
        End If
        Finally
        ' Cleared in Finally, so even when anything above throws, later ticks start new checks.
        IsThreadRunning = False
        End Try
    End Sub

End Class
