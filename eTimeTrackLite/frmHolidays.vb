Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Master
Imports System.Data.SqlClient

Public Class frmHolidays
    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""

    ''' <summary>
    ''' Handles the Load event of the frmHoliday control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub frmHoliday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the designer columns are shown. Edit and delete look up the hidden "Id" column by
        ' name.
        Dg_Holiday.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        Call LoadCompany()
        Call PopulateDatagrid()
        ' These checks run after PopulateDatagrid, so a missing permission overrides any enabling
        ' done there. PopulateDatagrid never changes btn_Add.
        If Not Main.objLoginUser.PermissionNameList.Contains("AddHolidays") Then btn_Add.Enabled = False
        If Not Main.objLoginUser.PermissionNameList.Contains("EditHolidays") Then btn_Edit.Enabled = False
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteHolidays") Then btn_Delete.Enabled = False

    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnAdd control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        'Call edit form and pass holiday object as 0 to indicate add.
        Dim objFrm As New frmHolidayDetails
        Dim objHoliday As New Master.Holiday
        objHoliday.HolidayId = 0
        objFrm.objHoliday = objHoliday
        objFrm.ShowDialog()
        If objFrm.IsDirty Then
            Call PopulateDatagrid()
            ' The row matching Main.LastAddedId is selected after both add and edit.
            CommonFunctions.SelectItemRowInDatagrid(Dg_Holiday, Main.LastAddedId)
            Dg_Holiday.Select()
        End If
    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnEdit control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        'Call edit form and pass holiday object
        Dim objFrm As New frmHolidayDetails
        Dim objHoliday As New Master.Holiday
        ' This needs a selected cell. With MultiSelect off and FullRowSelect on, it is the one
        ' selected row. Edit is disabled when the grid is empty.
        objHoliday.HolidayId = Dg_Holiday.Rows(Dg_Holiday.SelectedCells(0).RowIndex).Cells("Id").Value
        objFrm.objHoliday = objHoliday
        objFrm.ShowDialog()
        If objFrm.IsDirty Then
            Call PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Holiday, Main.LastAddedId)
            Dg_Holiday.Select()
        End If
    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnDelete control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        ' A fresh ErrorObj is used so an earlier message is not read as this call's failure. An
        ' empty Message means success.
        objError = New ErrorObj
        'Call Delete Procedure
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Holiday", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            ' The hidden "Id" column holds HolidayId, bound through its DataPropertyName.
            Dim HolidayId As Integer = Dg_Holiday.Rows(Dg_Holiday.SelectedCells(0).RowIndex).Cells("Id").Value
            HolidayManagement.DeleteHoliday(HolidayId, objError)
            If Not objError.Message = "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Holiday Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call PopulateDatagrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Populates the datagrid.
    ''' </summary>
    Private Sub PopulateDatagrid()
        'Fetch details based on filters and populate datagrid.
        FilterExpression = ""
        FilterExpression = GenerateFilterExpression()
        Dim objDv As New DataView
        ' This is reset before each fetch for the same reason as in delete.
        objError = New ErrorObj
        HolidayManagement.GetHolidayDetailsWithFilterExperession(objDv, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, FilterExpression, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Holiday.DataSource = objDv
            ' For example, with 12 rows this reads "Total Records :  12".
            lbl_TotalRecords.Text = "Total Records :  " & objDv.Count
            'Disable edit and delete buttons if there are no records. 
            If objDv.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                ' Buttons are only re-enabled for users who hold the matching permission, so a
                ' refresh cannot grant rights that Load took away.
                If Main.objLoginUser.PermissionNameList.Contains("EditHolidays") Then btn_Edit.Enabled = True
                If Main.objLoginUser.PermissionNameList.Contains("DeleteHolidays") Then btn_Delete.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Handles the SelectedIndexChanged event of the drp_CompanyFilter control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub drp_CompanyFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_CompanyFilter.SelectedIndexChanged
        Call PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Loads the company.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim objArrayList As New ArrayList
        Dim ObjMaster As New RecordList

        ' This Id 0 entry is always first in the list, and GenerateFilterExpression reads Id 0 as
        ' no company filter.
        ObjMaster.Id = 0
        ObjMaster.Name = "All"
        objArrayList.Add(ObjMaster)

        CompanyManagement.GetCompanyNamesList(objArrayList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf objArrayList.Count > 0 Then

            drp_CompanyFilter.DataSource = objArrayList
            drp_CompanyFilter.ValueMember = "Id"
            drp_CompanyFilter.DisplayMember = "Name"
        End If
    End Sub


    ''' <summary>
    ''' Generates the filter expression.
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        'Genenrate filter expression based on filters selected by user.
        FilterExpression = ""
        ' The "All" entry has Id 0, so a company condition is added only when a real company is
        ' chosen. For company 3 the result is "Holidays.CompanyId = 3 or Holidays.CompanyId=0 and
        ' HolidayId >0 ".
        If CType(drp_CompanyFilter.SelectedItem, RecordList).Id <> 0 Then
            FilterExpression = FilterExpression & "Holidays.CompanyId = " & drp_CompanyFilter.SelectedValue & " or Holidays.CompanyId=0 and "
        End If
        FilterExpression &= " HolidayId >0 "
        Return FilterExpression
    End Function

End Class
