''' <summary>
''' Lists employee categories in a grid and lets the user add, edit or delete them, with each button
''' gated by the logged-in user's permission names. Add and Edit open a detail dialog with a
''' Category object; if the dialog reports IsDirty, the grid is reloaded and a row is selected
''' again. Delete asks for confirmation, calls the category manager and writes an audit entry marked
''' success or failure. PopulateDatagrid and the selection handler keep the Edit and Delete buttons
''' in step with the data, and Delete is turned off while the row whose Id is 1 is selected. The
''' shared objError is replaced before each library call, so a non-empty Message reflects only that
''' call.
''' </summary>
Public Class frmCategory
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

    Private Sub frmCategory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        Dg_Category.AutoGenerateColumns = False
        ' The grid is filled before the permission checks, so a missing permission turns off a
        ' button that PopulateDatagrid may have just enabled.
        Call PopulateDatagrid()
        If objLoginUser.PermissionNameList.Contains("AddEmpCategories") = False Then       'AddEmpCategories
            btn_Add.Enabled = False
        End If
        If objLoginUser.PermissionNameList.Contains("EditEmpCategories") = False Then       'EditEmpCategories
            btn_Edit.Enabled = False
        End If
        If objLoginUser.PermissionNameList.Contains("DeleteEmpCategories") = False Then       'DeleteEmpCategories
            btn_Delete.Enabled = False
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim frmCategoryDetails As New frmCategoryDetails
        Dim objCategory As New eTimeTrackLiteLibrary.Data.Master.Category
        ' A zero CategoryId is passed here, whereas Edit passes the selected row's Id.
        objCategory.CategoryId = 0
        frmCategoryDetails.objCategory = objCategory
        frmCategoryDetails.ShowDialog()
        If frmCategoryDetails.IsDirty Then
            PopulateDatagrid()
            ' The grid has been rebound, so the row matching LastAddedId is selected again and the
            ' grid takes focus.
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Category, LastAddedId)
            Dg_Category.Select()
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim frmCategoryDetails As New frmCategoryDetails
        Dim objCategory As New eTimeTrackLiteLibrary.Data.Master.Category
        ' Reads the Id column of the row that holds the first selected cell.
        objCategory.CategoryId = CType(Dg_Category.Rows(Dg_Category.SelectedCells(0).RowIndex).Cells("Id").Value, Integer)
        frmCategoryDetails.objCategory = objCategory
        frmCategoryDetails.ShowDialog()
        If frmCategoryDetails.IsDirty Then
            Call PopulateDatagrid()
            Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Category, LastAddedId)
            Dg_Category.Select()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Dim objAuditLogs As New eTimeTrackLiteLibrary.Data.Master.AuditLogs
        objAuditLogs.AuditLogType = "AdminAuditLogs"

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Nothing is deleted or logged unless the user answers Yes.
        Dim Result As DialogResult = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Category", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Result = DialogResult.Yes Then
            Dim intCategoryId As Integer = CType(Dg_Category.Rows(Dg_Category.SelectedCells(0).RowIndex).Cells("Id").Value, Integer)
            ' The short name is read before the delete, so the audit text can still name the
            ' category once its row is gone.
            Dim strOpScoreName As String = CType(Dg_Category.Rows(Dg_Category.SelectedCells(0).RowIndex).Cells("CategorySName").Value, String)
            eTimeTrackLiteLibrary.Manage.CategoryManagement.DeleteCategoryById(intCategoryId, objError)
            ' A non-empty Message marks failure. Both branches log the same operation text and
            ' differ only in Description, and the grid is reloaded only on success.
            If objError.Message <> "" Then
                objAuditLogs.UserName = objLoginUser.Login
                objAuditLogs.OperationType = "Delete Category " & strOpScoreName
                objAuditLogs.Description = "Failure."
                GenerateAuditLog(objAuditLogs)
                eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLogs)
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAuditLogs.UserName = objLoginUser.Login
                objAuditLogs.OperationType = "Delete Category " & strOpScoreName
                objAuditLogs.Description = "Success."
                GenerateAuditLog(objAuditLogs)
                eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLogs)
                MessageBox.Show("Category Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

#Region "Populate DataGrid, Buttons Enabled/Disabled"

    Private Sub PopulateDatagrid()
        Dim dvData As New DataView
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' GetCategoryDetails fills dvData through its parameter. On error the grid keeps its
        ' previous data source and button states.
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryDetails(dvData, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dg_Category.DataSource = dvData

        ' For example, five categories show "Total Records :  5".
        lbl_TotalRecords.Text = "Total Records :  " & dvData.Count

        ' With no rows, Edit and Delete are switched off. Otherwise each is switched on only if
        ' the user holds the matching permission, so this never grants more than Load allowed.
        If dvData.Count = 0 Then
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
        Else
            If objLoginUser.PermissionNameList.Contains("EditEmpCategories") Then       'EditEmpCategories
                btn_Edit.Enabled = True
            End If

            ' Delete stays off when the row selected after binding has Id 1.
            If Dg_Category.SelectedRows(0).Cells("Id").Value = 1 Then
                btn_Delete.Enabled = False
            Else
                If (objLoginUser.PermissionNameList.Contains("DeleteEmpCategories")) Then       'DeleteEmpCategories
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub Dg_Category_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dg_Category.SelectionChanged
        ' Skips the update when no full row is selected.
        If Dg_Category.SelectedRows.Count > 0 Then
            ' Selecting Id 1 only turns Delete off, and Edit keeps whatever state it had.
            If Dg_Category.SelectedRows(0).Cells("Id").Value = 1 Then
                btn_Delete.Enabled = False
            Else
                If objLoginUser.PermissionNameList.Contains("EditEmpCategories") Then       'EditEmpCategories
                    btn_Edit.Enabled = True
                End If
                If objLoginUser.PermissionNameList.Contains("DeleteEmpCategories") Then       'DeleteEmpCategories
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub

#End Region

#Region "GenerateAuditLog"
    ''' <summary>
    ''' Stamps the entry with the IP from GetIpAddress, the current local time as year-month-day
    ''' 24-hour text, and a fixed source label. The caller still saves it through
    ''' AddAuditLogDetails.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As eTimeTrackLiteLibrary.Data.Master.AuditLogs)
        Dim ipAddress As String = eTimeTrackLiteLibrary.Utilities.CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = ipAddress
        objAuditLog.LogDateTime = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Category Form"
    End Sub
#End Region


End Class
