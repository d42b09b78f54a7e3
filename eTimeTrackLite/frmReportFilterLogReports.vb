' Collects filters for a log report, then opens frmReportViewer with the chosen dates, employees
' and devices. On load it fills the device, company and department lists and the employee-detail
' dropdowns, applies default selections, and shows either a single-day time window or a from/to
' date range, depending on ReportName. On Generate it checks the dates and builds an employee
' filter string in GetFilterExpression. It then fetches the matching employees and devices and
' passes everything to the viewer, which it shows modally. The loaders and the generate path share
' the objError field and check its Message after each library call.
Imports eTimeTrackLiteLibrary


Public Class frmReportFilterLogReports
    ''' <summary>
    ''' Set by the caller before the form loads. The value "Device Logs Count Report" switches the
    ''' form to a single date with begin and end times; any other value uses a from/to date range
    ''' and the report type dropdown. The value is passed on unchanged to the viewer.
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Library calls report failure by leaving a non-empty Message here. Several methods replace
    ''' this with a new instance before a call so that an earlier message is not read again.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

    ''' <summary>
    ''' The lists are loaded before LoadDefaults because its select-all helpers loop over the list
    ''' items. A list that is still empty is left with nothing selected.
    ''' </summary>
    Private Sub frmMonthyReportFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbl_ReportName.Text = ReportName
        drp_ReportType.Text = "Device Wise"
        LoadDevice()
        LoadCompany()
        LoadDepartment()
        LoadCategory()
        LoadEmployeeType()
        LoadDesignation()
        LoadLocation()
        LoadCheckBoxValues()
        LoadDefaults()
        ' The count report uses one day with an editable time window, so the end-date picker and
        ' report type are hidden. The default 00:00 to 23:59 window covers the whole day.
        If ReportName <> "Device Logs Count Report" Then
            lblStartTime.Visible = False
            lblEndTime.Visible = False
            lblFormat.Visible = False
            msktxt_BeginTime.Visible = False
            msktxt_EndTime.Visible = False
        ElseIf ReportName = "Device Logs Count Report" Then
            drp_ReportType.Visible = False
            Label1.Visible = False
            Dtp_Todate.Visible = False
            msktxt_BeginTime.Text = "00:00"
            msktxt_EndTime.Text = "23:59"
        End If
        
    End Sub

   
    ''' <summary>
    ''' The button is disabled while the report is prepared, and every exit path turns it back on.
    ''' </summary>
    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        Dim FilterExpression As String
        Dim FromDate As String
        Dim objEmployeeList As ArrayList
        ' This "Y"/"N" text flag goes to the viewer as is. drp_ReportType_SelectedIndexChanged
        ' forces it to "N" for "Device Wise" by unchecking the box.
        Dim ShowCompanyLogo As String = "N"

        If chk_ShowCompanyLogo.Checked Then
            ShowCompanyLogo = "Y"
        End If

        btn_GenerateReport.Enabled = False
        FromDate = ""
        Dim TimeTodate As String = ""
        Dim ReportType As String = ""
        ' Date-range reports. The yyyy-MM-dd values set here only feed the check below, because
        ' GetFromToDate overwrites both strings.
        If ReportName <> "Device Logs Count Report" Then
            FromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
            TimeTodate = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
            ReportType = drp_ReportType.Text
            ' Both pickers are cut to the date part and parsed back, so only the calendar day is
            ' compared. The same day at different times passes.
            If CDate(Dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(Dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
                MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            ' Builds ISO-style timestamps from the start of the from-day to the last second of the
            ' to-day.
            GetFromToDate(FromDate, TimeTodate)


            ' The # delimiters are the date-literal form used in DataColumn filter expressions.
            ' The viewer receives the dates in this wrapped form.
            FromDate = "#" & FromDate.ToString() & "#"
            TimeTodate = "#" & TimeTodate.ToString() & "#"
        ElseIf ReportName = "Device Logs Count Report" Then
            ' The mask text becomes part of the format string. For a begin time of "08:30", the
            ' format "yyyy-MM-dd 08:30" copies the digits literally and turns ':' into the
            ' culture's time separator, giving the date followed by that time.
            FromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd " & msktxt_BeginTime.Text)
            TimeTodate = Dtp_FromDate.Value.ToString("yyyy-MM-dd " & msktxt_EndTime.Text)
            ' Rejects a time that is half filled or out of range, such as "25:00", before CDate is
            ' applied to it.
            If Not IsDate(FromDate) OrElse Not IsDate(TimeTodate) Then
                MessageBox.Show("Please enter a valid start and end time.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            ReportType = "Device Logs Count Report"
            ' The comparison is made at minute precision. Only a start later than the end is
            ' refused, so an equal begin and end time passes.
            If CDate(CDate(FromDate).ToString("yyyy-MM-dd HH:mm")) > CDate(CDate(TimeTodate).ToString("yyyy-MM-dd HH:mm")) Then
                MessageBox.Show("From Date and time Must be less than To Date and time", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            ' Normalised to "yyyy-MM-dd HH:mm" without # delimiters, unlike the date-range branch.
            FromDate = "" & CDate(FromDate).ToString("yyyy-MM-dd HH:mm") & ""
            TimeTodate = "" & CDate(TimeTodate).ToString("yyyy-MM-dd HH:mm") & ""
        End If

        FilterExpression = ""
        Dim DeviceFilterExpression As String = ""
        Dim objReportViewer As New frmReportViewer
        objEmployeeList = New ArrayList
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' When GetFilterExpression returns False it has already shown its own message, so the Else
        ' branch only re-enables the button.
        If GetFilterExpression(FilterExpression) Then
            ' The employee query is limited by the login user's company id list and
            ' AccessInvisible flag. Results go into objEmployeeList and any failure goes into
            ' objError.
            Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objEmployeeList, objError, Nothing)
            ' The empty-result and error checks run only for date-range reports. The count report
            ' continues to the device query whatever the employee result was.
            If ReportName <> "Device Logs Count Report" Then
                If objError.Message = "" Then
                    If objEmployeeList.Count <= 0 Then
                        MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        btn_GenerateReport.Enabled = True
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            End If
            ' Joins the Ids of the selected RecordList items with commas. For example, devices 3
            ' and 7 give "3,7,", which trimming turns into " DeviceId In(3,7) and ". When the box
            ' is unchecked, no device clause is added.
            If chk_Device.Checked Then
                If lst_Device.SelectedItems.Count <> 0 Then
                    Dim tempDevice As String = ""
                    Dim DeviceCount As Integer = 0
                    While lst_Device.SelectedItems.Count > DeviceCount
                        tempDevice &= CType(lst_Device.SelectedItems(DeviceCount), Data.Common.RecordList).Id & ","
                        DeviceCount += 1
                    End While
                    ' This is reached only with at least one selection, so the string is never
                    ' empty when the trailing comma is removed.
                    tempDevice = tempDevice.Substring(0, tempDevice.Length - 1)
                    DeviceFilterExpression &= " DeviceId In(" & tempDevice & ") and "
                Else
                    MessageBox.Show("Please select Atleast One Device.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    btn_GenerateReport.Enabled = True
                    Exit Sub

                End If
            End If
            ' The device clause is placed in front of the employee filter so the viewer gets both.
            ' The employee part always ends with "EmployeeId>0", which completes the device
            ' clause's trailing "and".
            FilterExpression = DeviceFilterExpression & FilterExpression

            Dim objDeviceList As New DataView
            ' Completes the pending "and", giving for example " DeviceId In(3,7) and  DeviceId>0".
            ' With no device clause it gives just " DeviceId>0", which selects every device with a
            ' positive id.
            DeviceFilterExpression &= " DeviceId>0"
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Manage.DeviceManagement.GetDeviceDetails(objDeviceList, objError, "", DeviceFilterExpression)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            ' The viewer gets its inputs through public fields and is owned by this form.
            ' ShowDialog blocks until the viewer closes, and the viewer is then disposed before
            ' the button is re-enabled.
            objReportViewer.ReportName = ReportName
            objReportViewer.ReportType = ReportType
            objReportViewer.objEmployeeList = objEmployeeList
            objReportViewer.FromDate = FromDate
            objReportViewer.ToDate = TimeTodate
            objReportViewer.FilterExpression = FilterExpression
            objReportViewer.ShowCompanyLogo = ShowCompanyLogo
            objReportViewer.objDeviceList = objDeviceList
            objReportViewer.Owner = Me
            objReportViewer.BringToFront()
            objReportViewer.ShowDialog()
            objReportViewer.Dispose()
        Else
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        btn_GenerateReport.Enabled = True
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables or disables the employee-detail filters as a group. This uses the same control set
    ''' as LoadCheckBoxValues, which applies the initial state on load.
    ''' </summary>
    Private Sub chk_FilterEmployee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FilterEmployee.CheckedChanged
        If chk_FilterEmployee.Checked Then
            Lbl_EmployeeCode.Enabled = True
            Lbl_EmployeeName.Enabled = True
            txt_EmployeeCode.Enabled = True
            txt_EmployeeName.Enabled = True
            chk_Exact.Enabled = True
            drp_Category.Enabled = True
            drp_Designation.Enabled = True
            drp_EmployeeType.Enabled = True
            Lbl_EmployeeType.Enabled = True
            Lbl_EmployeeCategory.Enabled = True
            Lbl_EmployeeDesignation.Enabled = True
            lbl_location.Enabled = True
            drp_Location.Enabled = True
        Else
            Lbl_EmployeeCode.Enabled = False
            Lbl_EmployeeName.Enabled = False
            txt_EmployeeCode.Enabled = False
            txt_EmployeeName.Enabled = False
            chk_Exact.Enabled = False
            drp_Category.Enabled = False
            drp_Designation.Enabled = False
            drp_EmployeeType.Enabled = False
            Lbl_EmployeeType.Enabled = False
            Lbl_EmployeeCategory.Enabled = False
            Lbl_EmployeeDesignation.Enabled = False
            lbl_location.Enabled = False
            drp_Location.Enabled = False

        End If
    End Sub


    ''' <summary>
    ''' The list is bound only when the library returns departments. Otherwise it stays empty, the
    ''' select-all helpers loop zero times, and a checked department filter then asks for a
    ''' selection.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim objDepartmentList As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(objDepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objDepartmentList.Count > 0 Then
                lst_Department.DataSource = objDepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' "All" is added first as a plain string before the library call, so it stays at the top.
    ''' Without a ValueMember, SelectedValue is the string itself, which GetFilterExpression
    ''' compares with "All".
    ''' </summary>
    Private Sub LoadLocation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objLocationList As New ArrayList
        objLocationList.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(objLocationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = objLocationList
        End If

    End Sub
    ''' <summary>
    ''' Companies are limited by the login user's access. There is no "All" entry; selecting every
    ''' item means no company filter.
    ''' </summary>
    Private Sub LoadCompany()
        Dim objCompanyList As New ArrayList
        Dim objRecord As New Data.Common.RecordList
        Manage.CompanyManagement.GetCompanyNamesList(objCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objCompanyList.Count > 0 Then
                lst_Company.DataSource = objCompanyList
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' A RecordList with Id 0 named "All" is placed first. Because ValueMember is "Id", choosing it
    ''' makes SelectedValue 0, which GetFilterExpression treats as no category filter.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objCategoryList As New ArrayList
        Dim objRecord As New Data.Common.RecordList
        objRecord.Id = 0
        objRecord.Name = "All"
        objCategoryList.Add(objRecord)
        Manage.CategoryManagement.GetCategoryNamesList(objCategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objCategoryList.Count > 0 Then
                drp_Category.DataSource = objCategoryList
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadLocation: a leading "All" string, then the employment types, bound
    ''' without a ValueMember.
    ''' </summary>
    Private Sub LoadEmployeeType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objEmployeeTypeList As New ArrayList
        objEmployeeTypeList.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(objEmployeeTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmployeeType.DataSource = objEmployeeTypeList
        End If
        
    End Sub
    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objDesignationList As New ArrayList
        objDesignationList.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(objDesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Designation.DataSource = objDesignationList
        End If
    End Sub
    ''' <summary>
    ''' Each clause ends in " and " and the chain is closed by "EmployeeId&gt;0", so any subset of
    ''' clauses still forms a complete expression. For example, a non-exact code "A1" with nothing
    ''' else set gives " EmployeeCode Like '%A1%' and EmployeeId&gt;0". The function returns False
    ''' only when the department or company filter is checked with nothing selected.
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        If chk_FilterEmployee.Checked Then
            If chk_Exact.Checked Then
                If txt_EmployeeCode.Text <> "" Then
                    ' Doubling single quotes keeps input inside the string literal. O'Neil becomes
                    ' 'O''Neil'.
                    FilterExpression &= " EmployeeCode='" & txt_EmployeeCode.Text.Replace("'", "''") & "' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression &= " EmployeeName='" & txt_EmployeeName.Text.Replace("'", "''") & "' and "
                End If
            Else
                If txt_EmployeeCode.Text <> "" Then
                    ' Placing % on both sides matches the text anywhere in the field.
                    FilterExpression &= " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression &= " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
                End If
            End If
            
            ' "All" is the first item added by the loaders and means no filter. Other values are
            ' matched exactly.
            If drp_Designation.SelectedValue <> "All" Then
                ' SelectedValue is tested, but Text is inserted. For these string-bound lists both
                ' hold the chosen item.
                FilterExpression &= " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression &= " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression &= " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            End If
            If drp_Category.SelectedValue <> "0" Then
                ' CategoryId is numeric, so it is inserted without quotes.
                FilterExpression &= " CategoryId=" & drp_Category.SelectedValue & " and "
            End If
        End If
        
        If Chk_Department.Checked Then
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim tempDepartment As String = ""
                Dim departmentCount As Integer = 0
                ' When every department is selected, no clause is added, because all selected
                ' means no restriction. For example, 5 of 5 adds nothing, while 2 of 5 adds "
                ' DepartmentId In(..) and ".
                If lst_Department.SelectedItems.Count <> lst_Department.Items.Count Then
                    While lst_Department.SelectedItems.Count > departmentCount
                        tempDepartment &= CType(lst_Department.SelectedItems(departmentCount), Data.Common.RecordList).Id & ","
                        departmentCount += 1
                    End While
                    tempDepartment = tempDepartment.Substring(0, tempDepartment.Length - 1)
                    FilterExpression &= " DepartmentId In(" & tempDepartment & ") and "
                End If

               
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        If Chk_Company.Checked Then
            If lst_Company.SelectedItems.Count <> 0 Then
                Dim tempCompany As String = ""
                Dim companyCount As Integer = 0
                If lst_Company.SelectedItems.Count <> lst_Company.Items.Count Then
                    While lst_Company.SelectedItems.Count > companyCount
                        tempCompany &= CType(lst_Company.SelectedItems(companyCount), Data.Common.RecordList).Id & ","
                        companyCount += 1
                    End While
                    tempCompany = tempCompany.Substring(0, tempCompany.Length - 1)
                    FilterExpression &= " CompanyId In(" & tempCompany & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        FilterExpression &= "EmployeeId>0"

        Return True

    End Function

    ''' <summary>
    ''' Both branches call CheckCompanySelection. Turning the filter on selects every company and
    ''' locks the list until "deselect all" is chosen, and turning it off also leaves every company
    ''' selected.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
        If Chk_Company.Checked Then
            lst_Company.Enabled = True
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = True
            rdo_DeselectAllCompanies.Enabled = True
            lnk_SelectAllCompanies.Enabled = True
            lnk_DeselectAllCompanies.Enabled = True
        Else
            lst_Company.Enabled = False
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = False
            rdo_DeselectAllCompanies.Enabled = False
            lnk_SelectAllCompanies.Enabled = False
            lnk_DeselectAllCompanies.Enabled = False
        End If


    End Sub

    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
        If Chk_Department.Checked Then
            lst_Department.Enabled = True
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = True
            rdo_DeselectAllDepartments.Enabled = True
            lnk_SelectAllDepartments.Enabled = True
            lnk_DeSelectAllDepartments.Enabled = True
        Else
            lst_Department.Enabled = False
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = False
            rdo_DeselectAllDepartments.Enabled = False
            lnk_SelectAllDepartments.Enabled = False
            lnk_DeSelectAllDepartments.Enabled = False
        End If
    End Sub
    Private Sub LoadCheckBoxValues()
        If chk_FilterEmployee.Checked Then
            Lbl_EmployeeCode.Enabled = True
            Lbl_EmployeeName.Enabled = True
            txt_EmployeeCode.Enabled = True
            txt_EmployeeName.Enabled = True
            chk_Exact.Enabled = True
            drp_Category.Enabled = True
            drp_Designation.Enabled = True
            drp_EmployeeType.Enabled = True
            Lbl_EmployeeType.Enabled = True
            Lbl_EmployeeCategory.Enabled = True
            Lbl_EmployeeDesignation.Enabled = True
            lbl_location.Enabled = True
            drp_Location.Enabled = True

        Else
            Lbl_EmployeeCode.Enabled = False
            Lbl_EmployeeName.Enabled = False
            txt_EmployeeCode.Enabled = False
            txt_EmployeeName.Enabled = False
            chk_Exact.Enabled = False
            drp_Category.Enabled = False
            drp_Designation.Enabled = False
            drp_EmployeeType.Enabled = False
            Lbl_EmployeeType.Enabled = False
            Lbl_EmployeeCategory.Enabled = False
            Lbl_EmployeeDesignation.Enabled = False
            lbl_location.Enabled = False
            drp_Location.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selects every department, disables the list and marks the select-all radio. This "all" state
    ''' adds no department clause in GetFilterExpression.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim DepartmentCount As Integer = 0
        While lst_Department.Items.Count > DepartmentCount
            lst_Department.SetSelected(DepartmentCount, True)
            DepartmentCount += 1
        End While
        lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True

    End Sub
    ''' <summary>
    ''' Clears the selection and re-enables the list so the user can pick departments one by one.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()
        Dim DepartmentCount As Integer = 0
        While lst_Department.Items.Count > DepartmentCount
            lst_Department.SetSelected(DepartmentCount, False)
            DepartmentCount += 1
        End While
        lst_Department.Enabled = True
        rdo_DeselectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' Unlike the company and department helpers, the device helpers do not lock the list or touch
    ''' any radio buttons.
    ''' </summary>
    Private Sub CheckDeviceSelection()
        Dim DeviceCount As Integer = 0
        While lst_Device.Items.Count > DeviceCount
            lst_Device.SetSelected(DeviceCount, True)
            DeviceCount += 1
        End While
    End Sub
    Private Sub UnCheckDeviceSelection()
        Dim DeviceCount As Integer = 0
        While lst_Device.Items.Count > DeviceCount
            lst_Device.SetSelected(DeviceCount, False)
            DeviceCount += 1
        End While
    End Sub
    Private Sub CheckCompanySelection()
        Dim CompanyCount As Integer = 0
        While lst_Company.Items.Count > CompanyCount
            lst_Company.SetSelected(CompanyCount, True)
            CompanyCount += 1
        End While
        lst_Company.Enabled = False
        rdo_SelectAllCompanies.Checked = True
    End Sub
    Private Sub UnCheckCompanySelection()
        Dim CompanyCount As Integer = 0
        While lst_Company.Items.Count > CompanyCount
            lst_Company.SetSelected(CompanyCount, False)
            CompanyCount += 1
        End While
        lst_Company.Enabled = True
        rdo_DeselectAllCompanies.Checked = True

    End Sub

    Private Sub lnk_SelectAllCompanies_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked

        CheckCompanySelection()

    End Sub

    Private Sub lnk_DeSelectAllDepartments_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllDepartments.LinkClicked

        UnCheckDepartmentSelection()

    End Sub

    Private Sub lnk_SelectAllDepartments_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllDepartments.LinkClicked

        CheckDepartmentSelection()

    End Sub

    Private Sub lnk_DeselectAllCompanies_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked

        UnCheckCompanySelection()

    End Sub
    ''' <summary>
    ''' The local objError hides the shared field, so a device-loading error is not seen by the
    ''' loaders that run after this one.
    ''' </summary>
    Private Sub LoadDevice()

        Dim objDeviceList As New ArrayList
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objRecord As New eTimeTrackLiteLibrary.Data.Common.RecordList

        Manage.ManualEntryManagement.GetDeviceList(objDeviceList, objError, "")
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objDeviceList.Count > 0 Then
                lst_Device.DataSource = objDeviceList
                lst_Device.ValueMember = "Id"
                lst_Device.DisplayMember = "Name"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Devices start unselected, while companies and departments start fully selected so they add
    ''' no filter clause. The select/deselect radios stay disabled until their filter checkbox is
    ''' turned on.
    ''' </summary>
    Private Sub LoadDefaults()
        UnCheckDeviceSelection()
        CheckCompanySelection()
        CheckDepartmentSelection()



        rdo_SelectAllCompanies.Enabled = False
        rdo_DeselectAllCompanies.Enabled = False
        rdo_SelectAllDepartments.Enabled = False
        rdo_DeselectAllDepartments.Enabled = False
        btn_GenerateReport.Enabled = True
    End Sub
    ''' <summary>
    ''' Checking the box selects every device, and unchecking clears the selection. When unchecked,
    ''' Generate adds no device clause.
    ''' </summary>
    Private Sub chk_Device_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Device.CheckedChanged
        If chk_Device.Checked Then
            lst_Device.Enabled = True
            CheckDeviceSelection()
            lnk_SelectAllDevices.Enabled = True
            lnk_DeSelectAllDevices.Enabled = True
        Else
            lst_Device.Enabled = False
            UnCheckDeviceSelection()
            lnk_SelectAllDevices.Enabled = False
            lnk_DeSelectAllDevices.Enabled = False
        End If
    End Sub

    Private Sub lnk_SelectAllDevices_LinkClicked(ByVal sender As System.Object, _
     ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllDevices.LinkClicked

        CheckDeviceSelection()

    End Sub

    Private Sub lnk_DeSelectAllDevices_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllDevices.LinkClicked

        UnCheckDeviceSelection()

    End Sub
    ''' <summary>
    ''' The ByRef values passed in are ignored; both strings are rebuilt from the pickers with month
    ''' and day padded to two digits. For example, month 3 and day 9 give "-03-09T00:00:00.000" for
    ''' the start. The end uses "T23:59:59.000" so the whole last day is included.
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        Dim tempDay As String
        Dim tempMonth As String
        tempMonth = Dtp_FromDate.Value.Month
        tempDay = Dtp_FromDate.Value.Day.ToString

        If CInt(tempMonth) < 10 Then
            tempMonth = "0" & tempMonth
        End If
        If Dtp_FromDate.Value.Day < 10 Then
            tempDay = "0" & tempDay
        End If
        FromDate = Dtp_FromDate.Value.Year.ToString & "-" & tempMonth & "-" & tempDay & "T00:00:00.000"

        tempMonth = Dtp_Todate.Value.Month
        ' Day is an Integer assigned to a String variable, so it is converted implicitly before
        ' the padding check.
        tempDay = Dtp_Todate.Value.Day

        If CInt(tempMonth) < 10 Then
            tempMonth = "0" & tempMonth
        End If

        If Dtp_Todate.Value.Day < 10 Then
            tempDay = "0" & tempDay
        End If


        ToDate = Dtp_Todate.Value.Year.ToString & "-" & tempMonth & "-" & tempDay & "T23:59:59.000"
    End Sub

    ''' <summary>
    ''' The radio buttons repeat the link actions, so either control switches between the locked
    ''' "all" state and manual selection.
    ''' </summary>
    Private Sub rdo_SelectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllCompanies.Click
        CheckCompanySelection()
    End Sub

    Private Sub rdo_DeselectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllCompanies.Click
        UnCheckCompanySelection()
    End Sub

    Private Sub rdo_SelectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllDepartments.Click
        CheckDepartmentSelection()
    End Sub

    Private Sub rdo_DeselectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllDepartments.Click
        UnCheckDepartmentSelection()
    End Sub


    ''' <summary>
    ''' "Device Wise" hides the company-logo option and clears it, so generated device-wise reports
    ''' get ShowCompanyLogo "N".
    ''' </summary>
    Private Sub drp_ReportType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ReportType.SelectedIndexChanged
        If drp_ReportType.SelectedItem = "Device Wise" Then
            chk_ShowCompanyLogo.Visible = False
            chk_ShowCompanyLogo.Checked = False
        Else
            chk_ShowCompanyLogo.Visible = True
        End If
    End Sub
End Class
