' A Windows form that applies one leave entry (leave type, date range, day portion, approval
' details) to many employees at once. On load it fills the filter drop-downs, each with a leading
' "All" choice, and then fills the employee grid. Every later filter change, reset or EmployeeCode
' header click reloads the grid through LoadEmployee, which builds a filter string from the
' controls. Each grid row has a "Check" cell holding 0 or 1, and row clicks and the select-all box
' keep TotalSelectedEmployee in step with those cells. The assign button copies the control values
' and the checked employee ids into objLeaveEntry, passes it to the leave-entry management layer,
' and on success sets IsDirty and closes the form.
Imports Manage = eTimeTrackLiteLibrary.Manage
Imports Data = eTimeTrackLiteLibrary.Data

Public Class frmAssignLeave
    ''' <summary>
    ''' Never created in this form, so it must be assigned from outside before the assign button is
    ''' clicked. A LeaveEntryId of 0 selects the add path.
    ''' </summary>
    Public objLeaveEntry As Data.Master.LeaveEntry
    ''' <summary>
    ''' Shared by every loader. Each one replaces it with a fresh instance before calling the
    ''' management layer, so an earlier message is not shown again; a non-empty Message means the
    ''' call failed.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' Set to True only after a successful add, just before the form closes, so the opener can tell
    ''' whether anything was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Cleared on every grid reload before GenerateFilterExpression appends to it, so old
    ''' conditions do not pile up.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while the drop-downs are being filled. Binding their data sources can raise
    ''' SelectedIndexChanged, which calls LoadEmployee, and this flag turns those early calls into
    ''' no-ops until every filter list holds data.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Mirrors the number of grid rows whose Check cell is 1. It is reset to 0 on each reload
    ''' because new data replaces every row.
    ''' </summary>
    Dim TotalSelectedEmployee As Integer = 0

    ''' <summary>
    ''' Order matters here: all filter lists load first, then the flag is raised and the grid loads
    ''' once. Leave types load last because the grid does not depend on them.
    ''' </summary>
    Private Sub frmLeaveEntryDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only designer-defined columns are shown. The code reads cells named "Check" and "Id", so
        ' those columns must exist in the designer.
        dg_EmployeeList.AutoGenerateColumns = False
        lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        LoadEmployementType()
        LoadDesignation()
        InitialgridCallFlag = True
        LoadEmployee()
        LoadLeaveType()

    End Sub

    Private Sub LoadCompany()
        Dim list As New ArrayList()
        Dim objRe As New Data.Common.RecordList
        objError = New Data.Common.ErrorObj
        ' The "All" entry has Id 0 and goes first. GenerateFilterExpression treats a SelectedValue
        ' of 0 as no company condition.
        objRe.Id = 0
        objRe.Name = "All"
        list.Add(objRe)
        ' The management call appends the companies after "All", limited by the login user's
        ' access settings and company id list.
        Manage.CompanyManagement.GetCompanyNamesList(list, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If list.Count > 0 Then
            drp_Company.DataSource = list
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If


    End Sub

    Private Sub LoadEmployementType()
        objError = New Data.Common.ErrorObj
        Dim list As New ArrayList()
        ' Employment types are plain strings, so the filter compares the selected item against the
        ' text "All" rather than an id.
        list.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        drp_EmployementType.DataSource = list
    End Sub

    Private Sub LoadDesignation()
        objError = New Data.Common.ErrorObj
        Dim list As New ArrayList()
        list.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        drp_designation.DataSource = list
    End Sub


    Private Sub LoadCategory()
        objError = New Data.Common.ErrorObj
        Dim list As New ArrayList()
        Dim objRe As New Data.Common.RecordList
        ' Id 0 again means no category condition in GenerateFilterExpression.
        objRe.Id = 0
        objRe.Name = "All"
        list.Add(objRe)
        Manage.CategoryManagement.GetCategoryNamesList(list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If list.Count > 0 Then
            drp_category.DataSource = list
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"
        End If

    End Sub

    Private Sub LoadDepartment()
        objError = New Data.Common.ErrorObj
        Dim list As New ArrayList()
        Dim objRe As New Data.Common.RecordList
        ' Id 0 again means no department condition.
        objRe.Id = 0
        objRe.Name = "All"
        list.Add(objRe)
        Manage.DepartmentManagement.GetDepartmentNamesList(list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If list.Count > 0 Then
            drp_Department.DataSource = list
            drp_Department.ValueMember = "Id"
            drp_Department.DisplayMember = "Name"
        End If

    End Sub

    Private Sub LoadStatus()
        objError = New Data.Common.ErrorObj
        ' A fixed list. Any choice other than "All" is placed directly into the filter as the
        ' EmployeesStatus value.
        Dim list() As String = {"All", "Working", "Resigned"}
        drp_status.DataSource = list

    End Sub

    Sub LoadEmployee()

        objError = New Data.Common.ErrorObj
        ' Calls raised while the drop-downs are still loading fall through here and do nothing.
        If InitialgridCallFlag = True Then


            Dim objEmpList As New DataView
            ' Unchecking select-all raises its CheckedChanged handler, which clears the Check
            ' cells of the current rows before the new data replaces them.
            Chk_selectAll.Checked = False
            TotalSelectedEmployee = 0

            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            ' AscDssc carries the current sort direction chosen by clicking the EmployeeCode
            ' header.
            Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(objEmpList, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Rebinding discards every earlier Check mark, which is why the selected count was
            ' reset to 0 above.
            dg_EmployeeList.DataSource = objEmpList
            lbl_TotalRecords.Text = "Total Employee: " & objEmpList.Count
        End If

    End Sub

    ''' <summary>
    ''' No "All" entry is added here, because a leave entry needs one specific leave type. The Id
    ''' value member becomes LeaveTypeId on assignment.
    ''' </summary>
    Private Sub LoadLeaveType()


        objError = New Data.Common.ErrorObj
        Dim list As New ArrayList()
        Manage.LeaveTypeManagement.GetLeaveTypeNamesList(list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If list.Count > 0 Then
            drp_LeaveType.DataSource = list
            drp_LeaveType.ValueMember = "Id"
            drp_LeaveType.DisplayMember = "Name"
        End If

    End Sub


    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Half, quarter and three-quarter leave cover one day, so the To date picker is disabled. The
    ''' assign handler also overwrites ToDate with FromDate for these options.
    ''' </summary>
    Private Sub rbtn_HalfDay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_HalfDay.CheckedChanged
        If rbtn_HalfDay.Checked = True Then
            dtp_ToDate.Enabled = False
        Else
            dtp_ToDate.Enabled = True
        End If
    End Sub


    Private Sub rbtn_QuaterDay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_QuaterDay.CheckedChanged
        If rbtn_QuaterDay.Checked = True Then
            dtp_ToDate.Enabled = False
        Else
            dtp_ToDate.Enabled = True
        End If
    End Sub


    Private Sub btn_AssignLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AssignLeave.Click

        objError = New Data.Common.ErrorObj
        ' SelectedValue is the Id value member bound in LoadLeaveType.
        objLeaveEntry.LeaveTypeId = drp_LeaveType.SelectedValue
        ' Dates are stored as yyyy-MM-dd strings, not DateTime values.
        objLeaveEntry.FromDate = dtp_FromDate.Value.ToString("yyyy-MM-dd")
        objLeaveEntry.ToDate = dtp_ToDate.Value.ToString("yyyy-MM-dd")

        objLeaveEntry.Remarks = Trim(Txt_Remarks.Text)

        ' In VB, CInt(True) is -1 and CInt(False) is 0, so IsApproved becomes -1 or 0.
        objLeaveEntry.IsApproved = CInt(CBool(chk_IsApproved.Checked))
        If chk_IsApproved.Checked = True Then
            objLeaveEntry.ApprovedBy = Trim(txt_ApprovedBy.Text)
        Else
            objLeaveEntry.ApprovedBy = ""
        End If


        ' Only FullDay keeps the picker range. The other options force ToDate to FromDate. If no
        ' option is checked, LeaveStatus keeps whatever value objLeaveEntry already had.
        If rbtn_FullDay.Checked = True Then
            objLeaveEntry.LeaveStatus = "FullDay"
            objLeaveEntry.ToDate = dtp_ToDate.Value.ToString("yyyy-MM-dd")
        ElseIf rbtn_HalfDay.Checked = True Then
            objLeaveEntry.LeaveStatus = "HalfDay"
            objLeaveEntry.ToDate = dtp_FromDate.Value.ToString("yyyy-MM-dd")
        ElseIf rbtn_QuaterDay.Checked = True Then
            objLeaveEntry.LeaveStatus = "QuarterDay"
            objLeaveEntry.ToDate = dtp_FromDate.Value.ToString("yyyy-MM-dd")
        ElseIf rbtn_threeFourhDay.Checked = True Then
            objLeaveEntry.LeaveStatus = "3/4Day"
            objLeaveEntry.ToDate = dtp_FromDate.Value.ToString("yyyy-MM-dd")
        End If
        Dim i As Integer = 0
        Dim EmployeeList As New ArrayList
        ' Collects the Id of each row whose Check cell is 1; rows never clicked hold an empty
        ' value and are skipped.
        While dg_EmployeeList.Rows.Count <> i
            If dg_EmployeeList.Rows(i).Cells("Check").Value = 1 Then
                EmployeeList.Add(dg_EmployeeList.Rows(i).Cells("Id").Value)
            End If
            i = i + 1
        End While
        ' Stops before anything is saved, so the form stays open for another try.
        If EmployeeList.Count = 0 Then
            MessageBox.Show("Please Select Atleast One Employee", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        objLeaveEntry.EmployeeList = EmployeeList
        objLeaveEntry.LastModifiedBy = Main.objLoginUser.Login

        ' Only an entry whose id is 0 is added. For any other id, the handler ends without saving,
        ' showing a message or closing.
        If objLeaveEntry.LeaveEntryId = 0 Then

            Dim Idlist = New ArrayList()
            ' Idlist receives the ids of employees whose leave balance would go negative; the
            ' message below reports that the entries for all other employees were added.
            Manage.LeaveEntryManagement.AddLeaveEntry(objLeaveEntry, Idlist, objError, False)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else

                If Idlist.Count > 0 Then
                    Dim message As String = "Leave Entry Having Negative Balance for List of Employees:"
                    ' Reuses the row counter i. Each id is looked up to show its code and name;
                    ' the error object from this lookup is not checked.
                    For i = 0 To Idlist.Count - 1
                        Dim objEmp As New Data.Master.Employee
                        objEmp.EmployeeId = Idlist(i)
                        Manage.EmployeeManagement.GetEmployeeDetailsById(objEmp, objError)

                        message = message & vbNewLine & objEmp.EmployeeCode & " : " & objEmp.EmployeeName

                    Next

                    message = message & vbNewLine & vbNewLine & "For other Employee Leave Entry Added Succesfully"

                    MessageBox.Show(message, "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("LeaveEntry Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' LastAddedId is read from objLeaveEntry after the add call.
                Main.LastAddedId = objLeaveEntry.LeaveEntryId
                IsDirty = True
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicks in the Check column toggle the cell between 0 and 1 and move the count by one. The
    ''' empty Catch swallows errors such as the RowIndex of -1 given for a header click.
    ''' </summary>
    Private Sub dg_EmploteeList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeeList.CellClick
        Try
            If e.ColumnIndex = dg_EmployeeList.Columns("Check").Index Then
                ' An unset cell compares equal to 0 in VB, so the first click on a fresh row marks
                ' it as 1.
                If dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0 Then
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 1
                    TotalSelectedEmployee = TotalSelectedEmployee + 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                Else
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0
                    TotalSelectedEmployee = TotalSelectedEmployee - 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The approver name can be typed only when the leave is marked approved; otherwise the assign
    ''' handler stores an empty ApprovedBy.
    ''' </summary>
    Private Sub chk_IsApproved_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_IsApproved.CheckedChanged
        If chk_IsApproved.Checked = True Then
            txt_ApprovedBy.Enabled = True
        Else
            txt_ApprovedBy.Enabled = False
        End If
    End Sub


    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        LoadEmployee()

    End Sub

    ''' <summary>
    ''' Reset clears only the name and code text boxes. The drop-down filters keep their current
    ''' choices before the grid reloads.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        LoadEmployee()
    End Sub

    Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub


    ''' <summary>
    ''' Checking marks every row and sets the count to the row count; unchecking clears every row
    ''' and sets it to 0. LoadEmployee relies on the unchecking branch to reset the grid.
    ''' </summary>
    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        If Chk_selectAll.Checked = True Then
            Dim i As Integer = 0
            While dg_EmployeeList.Rows.Count <> i
                dg_EmployeeList.Rows(i).Cells("Check").Value = 1
                i = i + 1
            End While
            TotalSelectedEmployee = dg_EmployeeList.Rows.Count
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        Else
            Dim i As Integer = 0
            While dg_EmployeeList.Rows.Count <> i
                dg_EmployeeList.Rows(i).Cells("Check").Value = 0
                i = i + 1
            End While
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If
    End Sub
    ''' <summary>
    ''' Starts ascending, flips on each EmployeeCode header click, and keeps its value across filter
    ''' reloads.
    ''' </summary>
    Dim AscDssc As String = " ASC"
    ''' <summary>
    ''' Appends one condition per active filter, each ending in "and", with single quotes doubled.
    ''' The fixed " EmployeeId &gt;0 " tail gives the last "and" a right side and keeps the string
    ''' from being empty. For example, code A'1 with company 3 and all else "All" gives "
    ''' EmployeeCode Like '%A''1%' and  CompanyId=3 and  EmployeeId &gt;0 ".
    ''' </summary>
    Private Function GenerateFilterExpression() As String
        If txt_EmployeeCode.Text <> "" Then
            FilterExpression = FilterExpression & " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
        End If
        If txt_EmployeeName.Text <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        If drp_category.SelectedValue <> 0 Then
            ' Category is matched on its display text in the CategorySName column, not on its id.
            FilterExpression = FilterExpression & "  CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "
        End If
        If drp_Department.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If
        ' Status, designation and employment type are text lists, so each one is compared against
        ' the literal "All".
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" + drp_status.SelectedItem + "'And "
        End If
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" + Replace(drp_designation.Text, "'", "''") + "'And "
        End If
        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If

        FilterExpression = FilterExpression & " EmployeeId >0 "

        Return FilterExpression

    End Function

    ''' <summary>
    ''' Each drop-down change refilters the grid at once. The name and code text boxes apply only
    ''' through the filter button.
    ''' </summary>
    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_EmployementType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub Dg_Employee_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeList.ColumnHeaderMouseClick

        ' Only the EmployeeCode header changes the sort; clicks on other headers are ignored.
        If dg_EmployeeList.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The toggle runs before LoadEmployee, so each load uses the new direction. Filter
            ' reloads also keep whatever direction is current.
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            LoadEmployee()
        End If

    End Sub

    ''' <summary>
    ''' Same single-day rule as half and quarter day: the To date picker is disabled while this
    ''' option is checked.
    ''' </summary>
    Private Sub rbtn_threeFourhDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_threeFourhDay.CheckedChanged
        If rbtn_threeFourhDay.Checked = True Then
            dtp_ToDate.Enabled = False
        Else
            dtp_ToDate.Enabled = True
        End If

    End Sub
End Class
