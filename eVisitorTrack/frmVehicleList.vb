' Shows vehicle records in a grid that the user can narrow by vehicle number, owner name and
' vehicle type, and from which vehicles are added, edited or deleted. Every refresh goes through
' PopulateDatagrid: it builds a filter string from the search controls, has VehicleManagement fill
' the shared objdataview, binds that view to the grid, and then applies the user's permissions to
' the buttons. Add and edit open frmVehicleDetails as a modal dialog and refresh only if it
' reports changes. The type combo is loaded before the first grid fill, so the type filter starts
' at "All".
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage

Public Class frmVehicleList
    Dim InitialFlag As Boolean = False
    ''' <summary>
    ''' Filled by the library call in PopulateDatagrid and then bound to Dg_Vehicle, so the grid
    ''' shows whatever the last successful fetch returned.
    ''' </summary>
    Dim objdataview As New DataView

    Dim EmployeeList As New ArrayList
    Dim RowSelect As New ArrayList
    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterExpressionForFilter As String
    Dim FilterFlag As Boolean = False
    Dim AscDssc As String = " Asc"

    Private Sub frmVehicleList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only the designer columns are shown; edit and delete read the row key from the column
        ' named "Id".
        Dg_Vehicle.AutoGenerateColumns = False
        LoadVehicleType()
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' This only disables buttons, never enables them. It runs after the row-count check, so
    ''' permission wins: with rows present but no "EditVisitors" permission, btn_Edit is first
    ''' enabled and then disabled here.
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

#Region "FUNCTIONS"

    Private Sub PopulateDatagrid()
        ' populates the datagrid with the vehicle details.
        objError = New ErrorObj

        'This string is generated depending on the search values entered in the search/filter fields.
        FilterExpression = GenerateFilterExpression()

        VehicleManagement.GetVehicleDetailsWithFilterExperession(objdataview, FilterExpression, objError)

        ' An empty message means success. On failure the grid keeps its previous data source.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Vehicle.DataSource = objdataview
            lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
            ' With zero matching rows there is nothing to edit or delete.
            If objdataview.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False

            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True

            End If
        End If

        EnableDisableButtons()
    End Sub

    ''' <summary>
    ''' Each optional clause ends in "and", and the fixed VehicleId/RecordStatus clause closes the
    ''' chain, so the string never ends in a dangling "and". With every field empty the result is
    ''' just that fixed clause.
    ''' </summary>
    Function GenerateFilterExpression() As String
        'forms a string out of the values entered in the filter fields to pass as the parameter for filtering.
        FilterExpression = ""

        If Trim(txt_VehicleNumber.Text) <> "" Then
            ' A single quote is doubled so user text such as O'Neil stays inside the quoted
            ' pattern. Trim is used only for the emptiness test; the untrimmed text goes into the
            ' pattern.
            FilterExpression = FilterExpression + " VehicleNumber Like '%" + Replace(txt_VehicleNumber.Text, "'", "''") + "%' and "
        End If

        If Trim(txt_VehicleOwnerName.Text) <> "" Then
            FilterExpression = FilterExpression + " VehicleOwnerName Like '%" + Replace(txt_VehicleOwnerName.Text, "'", "''") + "%' and "
        End If

        ' The type clause is skipped when nothing is selected, for example if LoadVehicleType
        ' failed and left the combo unbound, or when "All" is selected.
        If drp_VehicleType.SelectedItem IsNot Nothing AndAlso drp_VehicleType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " VehicleType = '" + Replace(CStr(drp_VehicleType.SelectedItem), "'", "''") + "' And "
        End If

        FilterExpression = FilterExpression + "  " + "VehicleId" + " " + ">" + "0" + " and RecordStatus=1"

        Return FilterExpression
    End Function

#End Region

#Region "CONTROL EVENTS"
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click

        Dim objVehDetail As New frmVehicleDetails
        objVehDetail.Owner = Me
        ' This objVehicle's VehicleId is read again after the dialog closes, to select the
        ' affected row in the refreshed grid.
        objVehDetail.objVehicle.VehicleId = 0
        objVehDetail.ShowDialog()


        ' The grid is reloaded only when the dialog reports changes.
        If objVehDetail.Isdirty = True Then

            InitialFlag = False

            InitialFlag = True
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Vehicle, objVehDetail.objVehicle.VehicleId)
            Dg_Vehicle.Select()

        End If

    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        ' Exactly one row must be selected; none or several both stop here.
        If Dg_Vehicle.SelectedRows.Count <> 1 Then
            MessageBox.Show("Please select one Vehicle for update. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objVehDetail As New frmVehicleDetails
        objVehDetail.Owner = Me
        objVehDetail.objVehicle.VehicleId = Dg_Vehicle.SelectedRows.Item(0).Cells("Id").Value
        objVehDetail.ShowDialog()
        If objVehDetail.Isdirty = True Then
            InitialFlag = False

            InitialFlag = True
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Vehicle, objVehDetail.objVehicle.VehicleId)
            Dg_Vehicle.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click

        Dim objErr As New ErrorObj
        If Dg_Vehicle.SelectedRows.Count <> 1 Then
            MessageBox.Show("Please select one Vehicle for delete. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim ResultDlgBox As DialogResult = MessageBox.Show("Are you sure you want to delete?", "Delete Vehicle", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ResultDlgBox = Windows.Forms.DialogResult.Yes Then


            Dim VehId As Integer

            ' The row is found through the first selected cell's row index; with one full row
            ' selected, that is the selected row.
            VehId = Dg_Vehicle.Rows(Dg_Vehicle.SelectedCells(0).RowIndex).Cells("Id").Value
            VehicleManagement.DeleteVehicle(VehId, objErr)
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' On failure the grid is not refreshed.
                Exit Sub
            Else
                MessageBox.Show("Vehicle Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                InitialFlag = False

                InitialFlag = True
                PopulateDatagrid()
                CommonFunctions.SelectItemRowInDatagrid(Dg_Vehicle, VehId)
                Dg_Vehicle.Select()
            End If

        End If

    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()

    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        txt_VehicleNumber.Text = ""
        txt_VehicleOwnerName.Text = ""
        ' Setting Text to "All" selects the matching combo item, which clears the type filter.
        drp_VehicleType.Text = "All"

        PopulateDatagrid()

    End Sub

#End Region
    ''' <summary>
    ''' "All" is added before the library appends the real types, so it sits at index 0 and becomes
    ''' the initial selection when the list is bound.
    ''' </summary>
    Private Sub LoadVehicleType()
        ' loads the vehicle types to combo box.

        objError = New ErrorObj

        Dim VehicleTypeList As New ArrayList
        VehicleTypeList.Add("All")
        eTimeTrackLiteLibrary.Manage.VehicleManagement.GetVehicleTypeList(VehicleTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_VehicleType.DataSource = VehicleTypeList

    End Sub

End Class
