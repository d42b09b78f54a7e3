' Lists company department shift assignments in a grid, filtered by a date range, a department and
' a company, and opens a details dialog for adding or editing them. Load fills both filter combos
' with an "All" entry of Id 0 and only then sets InitialFlagFilter. From that point
' PopulateDatagrid, which every filter change and dialog result calls, can run. PopulateDatagrid
' builds a row filter through GenerateFilterExpression and binds the returned view. Whether the
' Edit and Delete buttons are enabled depends on the login user's permission names and on whether
' the grid has rows.
Imports eTimeTrackLiteLibrary
Imports System.Windows.Forms
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Public Class frmCompanyDepartmentShifts
    Dim FilterExpression As String = ""
    Dim SortExpression As String = ""
    Dim StartRowIndex As String = ""
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Stays False until both filter combos are loaded. Binding a combo's DataSource raises
    ''' SelectedIndexChanged, and without this guard PopulateDatagrid would cast a SelectedItem that
    ''' is not yet set.
    ''' </summary>
    Dim InitialFlagFilter As Boolean = False
    Private Sub frmDepartmentShifts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default range runs from one month back to today. The date handlers restore this same
        ' range when the user picks a reversed one.
        dtpFromDate.Value = DateAdd(DateInterval.Month, -1, Today)
        Me.WindowState = FormWindowState.Normal
        Dg_DepartmentShift.AutoGenerateColumns = False
        LoadDepartment()
        LoadCompany()
        InitialFlagFilter = True
        PopulateDatagrid()

        'PERMISSIONS-----------------------------------
        If Not Main.objLoginUser.PermissionNameList.Contains("AddDepartmentShifts") Then
            btn_Add.Enabled = False
        End If

        If Not Main.objLoginUser.PermissionNameList.Contains("EditDepartmentShifts") Then
            btn_Edit.Enabled = False
        End If

        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteDepartmentShifts") Then
            btn_Delete.Enabled = False
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objCompanyDepartmentShiftDetails As New frmCompanyDepartmentShiftDetails
        Dim objCompanyDepartmentShiftporpertieObj As New CompanyDepartmentShift
        objCompanyDepartmentShiftporpertieObj.CompanyDepartmentShiftId = 0
        objCompanyDepartmentShiftDetails.ShowDialog()
        If objCompanyDepartmentShiftDetails.IsDirty Then
            PopulateDatagrid()
            ' The grid is refreshed first so the new row exists, then the selection moves to the
            ' id held in Main.LastAddedId.
            Call CommonFunctions.SelectItemRowInDatagrid(Dg_DepartmentShift, Main.LastAddedId)
            Dg_DepartmentShift.Select()
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim objCompanyDepartmentShiftDetails As New frmCompanyDepartmentShiftDetails
        Dim objCompanyDepartmentShiftporpertieObj As New CompanyDepartmentShift
        ' The shift to edit comes from the row of the first selected cell. Its Id column value
        ' reaches the details dialog through ObjCompanyDepartmentShift.
        objCompanyDepartmentShiftporpertieObj.CompanyDepartmentShiftId = CInt(Dg_DepartmentShift.Rows(Dg_DepartmentShift.SelectedCells(0).RowIndex).Cells("Id").Value)
        objCompanyDepartmentShiftDetails.ObjCompanyDepartmentShift = objCompanyDepartmentShiftporpertieObj
        objCompanyDepartmentShiftDetails.ShowDialog()
        If objCompanyDepartmentShiftDetails.IsDirty Then
            PopulateDatagrid()
            Call CommonFunctions.SelectItemRowInDatagrid(Dg_DepartmentShift, Main.LastAddedId)
            Dg_DepartmentShift.Select()
        End If
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Department Shift", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer = 0
            Dim DepartmentShiftIdList As New ArrayList
            ' Every selected row contributes its Id, so a multi-row selection is deleted in one
            ' call. objError carries any failure back, and a non-empty Message skips the success
            ' message and the refresh.
            While Dg_DepartmentShift.SelectedRows.Count > i
                DepartmentShiftIdList.Add(CInt(Dg_DepartmentShift.Rows(Dg_DepartmentShift.SelectedRows(i).Index).Cells("Id").Value))
                i = i + 1
            End While
            CompanyDepartmentShiftManagement.DeleteCompanyDepartmentShift(DepartmentShiftIdList, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Department Shift Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Also fires when the department DataSource is bound in Load, where the InitialFlagFilter
    ''' check turns the refresh into a no-op.
    ''' </summary>
    Private Sub drp_DepartmentFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DepartmentFilter.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub dtpFromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFromDate.CloseUp
        Dim FromDate As Date = CDate(dtpFromDate.Text)
        ' Both dates are compared as yyyy-MM-dd strings. With fixed-width, year-first text, string
        ' order matches calendar order and the time of day is ignored. A reversed range resets
        ' both pickers to the defaults before refreshing.
        If FromDate.ToString("yyyy-MM-dd") > CDate(dtpToDate.Text).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtpFromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtpToDate.Value = Today
            PopulateDatagrid()
        Else
            PopulateDatagrid()
        End If

    End Sub

    Private Sub dtpToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpToDate.CloseUp
        Dim FromDate As Date = CDate(dtpFromDate.Text)
        If FromDate.ToString("yyyy-MM-dd") > CDate(dtpToDate.Text).ToString("yyyy-MM-dd") Then
            MessageBox.Show("ToDate should Be greater than FromDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtpFromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtpToDate.Value = Today
            PopulateDatagrid()
        Else
            PopulateDatagrid()
        End If
    End Sub
    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim objDepartmentList As New ArrayList
        Dim DepartmentPropertiesObj As New RecordList
        ' The Id 0 entry stands for all departments, and GenerateFilterExpression adds no
        ' department condition when it is selected.
        DepartmentPropertiesObj.Id = 0
        DepartmentPropertiesObj.Name = "All"
        objDepartmentList.Add(DepartmentPropertiesObj)
        DepartmentManagement.GetDepartmentNamesList(objDepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objDepartmentList.Count > 0 Then
                Me.drp_DepartmentFilter.DataSource = objDepartmentList
                Me.drp_DepartmentFilter.ValueMember = "Id"
                Me.drp_DepartmentFilter.DisplayMember = "Name"
            End If
        End If
        ' Selects the "All" entry by its Id value of 0.
        Me.drp_DepartmentFilter.SelectedValue = 0


    End Sub
    Private Sub PopulateDatagrid()
        objError = New ErrorObj
        If InitialFlagFilter Then
            Dim Dv_FilterView As New DataView
            Dim Dv_SortView As New DataView
            objError = New ErrorObj
            GenerateFilterExpression()
            ' The view is filled for the login user's company id list with the filter expression
            ' applied. The grid then binds to the view that comes back.
            CompanyDepartmentShiftManagement.GetDepartmentDetailsWithFilterExperession(Dv_SortView, Main.objLoginUser.CompanyIdList, FilterExpression, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_DepartmentShift.DataSource = Dv_SortView
                If (CType(drp_DepartmentFilter.SelectedItem, RecordList).Id = 0 And Not Dv_SortView.Count = 0) Then
                    lbl_TotalRecords.Text = "Total Records :  " & Dv_FilterView.Count
                End If
                lbl_TotalRecords.Text = "Total Records :  " & Dv_SortView.Count
                ' With no rows, Edit and Delete are disabled whatever the permissions, since both
                ' read Ids from selected rows.
                If Dv_SortView.Count > 0 Then
                    If Main.objLoginUser.PermissionNameList.Contains("EditDepartmentShifts") Then
                        btn_Edit.Enabled = True
                    End If

                    If Main.objLoginUser.PermissionNameList.Contains("DeleteDepartmentShifts") Then
                        btn_Delete.Enabled = True
                    End If
                Else
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds a filter, using # date literals, that keeps a shift whose FromDate to ToDate period
    ''' overlaps the picked range. The period must start inside the range, end inside it, or span it
    ''' wholly. For example, a shift from the 5th to the 20th, checked against a range from the 10th
    ''' to the 15th, passes only the third clause.
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        FilterExpression = ""
        FilterExpression += " ((FromDate >= #" & dtpFromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression += " FromDate <= #" & dtpToDate.Value.ToString("yyyy-MM-dd") & "#) or "
        FilterExpression += " (ToDate >= #" & dtpFromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression += " ToDate <= #" & dtpToDate.Value.ToString("yyyy-MM-dd") & "# ) or "
        FilterExpression += " (FromDate <= #" & dtpFromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression += " ToDate >= #" & dtpToDate.Value.ToString("yyyy-MM-dd") & "# )) and "

        If Not CType(drp_DepartmentFilter.SelectedItem, RecordList).Id = 0 Then
            ' Departments are matched on the displayed name, with single quotes doubled so a name
            ' containing an apostrophe stays inside the string literal.
            FilterExpression += "DepartmentSName= '" & drp_DepartmentFilter.Text.ToString.Replace("'", "''") & "' and "
        End If
        ' As with departments, an Id of 0 means "All" and adds no company condition.
        If Not CType(drp_Company.SelectedItem, RecordList).Id = 0 Then
            FilterExpression += "CompanyId= " & CType(drp_Company.SelectedItem, RecordList).Id & " and "
        End If

        ' Each optional condition ends in " and ", so this final term, which is always appended,
        ' closes the expression.
        FilterExpression = FilterExpression & " CompanyDepartmentShiftId >0 "
        Return FilterExpression
    End Function
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim objCompanyList As New ArrayList
        Dim CompanyPropertiesObj As New RecordList
        CompanyPropertiesObj.Id = 0
        CompanyPropertiesObj.Name = "All"
        objCompanyList.Add(CompanyPropertiesObj)
        ' The company list is limited by the login user's AccessInvisible flag and company id
        ' list.
        CompanyManagement.GetCompanyNamesList(objCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objCompanyList.Count > 0 Then
                Me.drp_Company.DataSource = objCompanyList
                Me.drp_Company.ValueMember = "Id"
                Me.drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        ' Changing the company refilters at once. During Load the InitialFlagFilter check makes
        ' this call a no-op.
        PopulateDatagrid()


    End Sub

End Class
