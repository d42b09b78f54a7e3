' Lists the companies the logged-in user may see, and lets them add, edit and delete companies if
' their permission names allow it. PopulateDatagrid loads the rows through CompanyManagement, tags
' hidden companies, and sets which buttons are enabled. Add and Edit open frmCompanyDetails as a
' modal dialog. When it reports IsDirty, the grid is reloaded and the row with Main.LastAddedId is
' selected. Delete asks for confirmation, then reloads the grid after a successful delete. The row
' with id 1 is never left deletable.
Imports eTimeTrackLiteLibrary

Public Class frmCompany
    ''' <summary>
    ''' This is replaced with a fresh instance before each management call, so an empty Message
    ''' means that call succeeded.
    ''' </summary>
    Private objError As New Data.Common.ErrorObj

    Private Sub frmCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_Company.AutoGenerateColumns = False
        WindowState = FormWindowState.Normal

        PopulateDatagrid()


        ' These checks only disable buttons. PopulateDatagrid and SelectionChanged re-enable Edit
        ' and Delete only when the matching permission is present, so a missing permission keeps
        ' the button off.
        If Not Main.objLoginUser.PermissionNameList.Contains("AddCompanies") Then
            btn_Add.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("EditCompanies") Then
            btn_Edit.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteCompanies") Then
            btn_Delete.Enabled = False
        End If

    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objfrmCompany As New frmCompanyDetails
        Dim objCompany As New Data.Master.Company
        ' Add passes CompanyId 0, while Edit passes the selected row's Id.
        objCompany.CompanyId = 0
        objfrmCompany.objCompany = objCompany
        objfrmCompany.ShowDialog()
        ' This is read after the modal dialog closes. Only changes it reports trigger the reload
        ' and reselection.
        If objfrmCompany.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Company, Main.LastAddedId)
            Dg_Company.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim objfrmCompany As New frmCompanyDetails
        Dim objCompany As New Data.Master.Company
        ' This uses the row of the first selected cell, so it depends on a selection existing. An
        ' empty grid disables Edit for this reason.
        objCompany.CompanyId = CInt(Dg_Company.Rows(Dg_Company.SelectedCells(0).RowIndex).Cells("Id").Value)
        objfrmCompany.objCompany = objCompany
        objfrmCompany.ShowDialog()
        If objfrmCompany.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Company, Main.LastAddedId)
            Dg_Company.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New Data.Common.ErrorObj
        If MessageBox.Show("Are you sure you want to delete?", "Delete Company", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim lngEmployeeId As Integer = CInt(Dg_Company.Rows(Dg_Company.SelectedCells(0).RowIndex).Cells("Id").Value)
            Manage.CompanyManagement.DeleteCompany(lngEmployeeId, objError)
            ' An empty message is the success path. Any other text is shown to the user and the
            ' grid is left unchanged.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Company Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim objDV As New DataView
        objError = New Data.Common.ErrorObj
        Manage.CompanyManagement.GetCompanyDetails(objDV, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim intCounter As Integer = 0

            ' Every row is visited, and a hidden company's CompanyFName gets a suffix in the view,
            ' so "Head Office" displays as "Head Office (InVisible) ".
            Do While objDV.Count <> intCounter
                If objDV.Item(intCounter)("CompanyIsVisible") = False Then
                    objDV.Item(intCounter)("CompanyFName") = objDV.Item(intCounter)("CompanyFName") & " (InVisible) "
                End If
                intCounter += 1
            Loop

            Dg_Company.DataSource = objDV
            lbl_TotalRecords.Text = "Total Records :  " & objDV.Count()

            ' With no rows there is nothing to edit or delete, whatever the permissions.
            If objDV.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("EditCompanies") Then
                    btn_Edit.Enabled = True
                End If
                ' OrElse short-circuits, so SelectedRows(0) is read only when a row is selected.
                If Dg_Company.SelectedRows.Count = 0 OrElse Dg_Company.SelectedRows(0).Cells("id").Value = 1 Then
                    'Company id "1" is only for software purpose. 
                    btn_Delete.Enabled = False
                Else
                    If Main.objLoginUser.PermissionNameList.Contains("DeleteCompanies") Then
                        btn_Delete.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Dg_Company_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dg_Company.SelectionChanged
        If Dg_Company.SelectedRows.Count > 0 Then
            ' Selecting id 1 disables only Delete and leaves Edit as it was. Any other row
            ' re-enables both buttons where permitted. With no selected row, nothing changes.
            If Dg_Company.SelectedRows(0).Cells("id").Value = 1 Then
                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("EditCompanies") Then
                    btn_Edit.Enabled = True
                End If
                If Main.objLoginUser.PermissionNameList.Contains("DeleteCompanies") Then
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub

End Class
