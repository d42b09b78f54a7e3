' Lists vehicle log entries in a grid, filtered by vehicle number, gate, concern person, status
' and an in-time date range. The load handler fills the gate list and then the grid. The add,
' edit, delete, filter and reset actions all end by calling PopulateDatagrid. PopulateDatagrid
' builds its criteria with GenerateFilterExpression and passes them to VehicleLogManagement. It
' then reapplies the user's permissions, so a button is enabled only when rows exist and the
' matching permission is held.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmVehicleLogList
    Dim InitialFlag As Boolean = False
    Dim objdataview As New DataView
    Dim EmployeeList As New ArrayList
    Dim RowSelect As New ArrayList
    ''' <summary>
    ''' Shared by PopulateDatagrid, which replaces it with a fresh ErrorObj before each fetch so an
    ''' earlier message cannot make a later load look failed.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
    Dim FilterExpression As String = ""
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterExpressionForFilter As String
    Dim FilterFlag As Boolean = False
    Dim AscDssc As String = " Asc"

    Private Sub frmVehicleLogList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Status is set to "All" before the first fetch so GenerateFilterExpression adds no status
        ' condition.
        drp_Status.Text = "All"
        Dg_VehicleLogList.AutoGenerateColumns = False
        ' Gates are loaded before the grid so the gate drop-down already reads "All" when the
        ' filter is first built.
        LoadGateNumber()
        PopulateDatagrid()
    End Sub

    Private Sub EnableDisableButtons()
        ' Buttons are only ever disabled here, never re-enabled, so this must run after
        ' PopulateDatagrid's row-count check for both rules to hold together.
        If Main.objLoginUser.PermissionNameList.Contains("AddVisitors") = False Then
            btn_Add.Enabled = False
        End If
        If Main.objLoginUser.PermissionNameList.Contains("EditVisitors") = False Then
            btn_Edit.Enabled = False
        End If
        If Main.objLoginUser.PermissionNameList.Contains("DeleteVisitors") = False Then
            btn_Delete.Enabled = False
        End If
    End Sub

#Region "Button Click Event"
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objfrmVehicleLogDetails As New frmVehicleLogDetails()
        objfrmVehicleLogDetails.Owner = Me
        ' Add passes id 0, whereas Edit passes the selected row's Id.
        objfrmVehicleLogDetails.objVehicleLogs.VehicleLogId = 0
        objfrmVehicleLogDetails.ShowDialog()
        If objfrmVehicleLogDetails.Isdirty Then
            InitialFlag = False
            InitialFlag = True
            PopulateDatagrid()
            ' Reselects the record by the id held in the dialog's objVehicleLogs after the grid
            ' has been rebuilt.
            CommonFunctions.SelectItemRowInDatagrid(Dg_VehicleLogList, objfrmVehicleLogDetails.objVehicleLogs.VehicleLogId)
            Dg_VehicleLogList.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        If Dg_VehicleLogList.SelectedRows.Count <> 1 Then
            MessageBox.Show("Please select one Vehicle Log for update. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        Dim objfrmVehicleLogDetails As New frmVehicleLogDetails()
        objfrmVehicleLogDetails.Owner = Me
        objfrmVehicleLogDetails.objVehicleLogs.VehicleLogId = Dg_VehicleLogList.SelectedRows(0).Cells("Id").Value
        objfrmVehicleLogDetails.ShowDialog()
        If objfrmVehicleLogDetails.Isdirty Then
            InitialFlag = False
            InitialFlag = True
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_VehicleLogList, objfrmVehicleLogDetails.objVehicleLogs.VehicleLogId)
            Dg_VehicleLogList.Select()

        End If
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        If Dg_VehicleLogList.SelectedRows.Count <> 1 Then
            MessageBox.Show("Please select one Vehicle for delete. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Are you sure you want to delete?", "Delete Vehicle Log", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The row is located through the first selected cell; the check above guarantees
            ' exactly one selected row.
            Dim VehicleLogId As Integer = Dg_VehicleLogList.Rows(Dg_VehicleLogList.SelectedCells(0).RowIndex).Cells("Id").Value
            eTimeTrackLiteLibrary.Manage.VehicleLogManagement.DeleteVehicleLogById(VehicleLogId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Vehicle Log Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                InitialFlag = False
                InitialFlag = True
                PopulateDatagrid()
                CommonFunctions.SelectItemRowInDatagrid(Dg_VehicleLogList, VehicleLogId)
                Dg_VehicleLogList.Select()
            End If
        End If
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click

        Dim dtm As New DateTime
        dtm = dtp_fromDate.Value

        ' Both dates are formatted as yyyy-MM-dd, so plain string comparison orders them the same
        ' way as the calendar and ignores the time of day.
        If dtm.ToString("yyyy-MM-dd") > dtp_todate.Value.ToString("yyyy-MM-dd") Then
            MessageBox.Show("From Date should Be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        txt_VehicleNumber.Text = ""
        txt_concernPerson.Text = ""
        ' Reset clears the text and drop-down criteria but keeps both date pickers, so the date
        ' range still limits the reloaded grid.
        drp_GateNumber.Text = "All"
        drp_Status.Text = "All"
        PopulateDatagrid()
    End Sub

#End Region
    Private Sub PopulateDatagrid()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        FilterExpression = GenerateFilterExpression()
        If FilterExpression = "" Then Exit Sub
        ' The library call fills objdataview, which is reused across loads and becomes the grid's
        ' DataSource below.
        eTimeTrackLiteLibrary.Manage.VehicleLogManagement.GetVehicleLogDetailsWithFilterExperession(objdataview, FilterExpression, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            For intCounter As Integer = 0 To objdataview.Count - 1 Step 1
                ' An out time of 1900-01-01 is treated as "not yet out" and is replaced with
                ' DBNull so the grid cell shows empty. Any other date is kept.
                If CDate(objdataview(intCounter)("VehicleOutTime")).ToString("yyyy-MM-dd") = "1900-01-01" Then
                    objdataview(intCounter)("VehicleOutTime") = DBNull.Value
                End If
            Next
            Dg_VehicleLogList.DataSource = objdataview
            ' The count is the number of filtered rows, because objdataview holds only the rows
            ' that matched the filter.
            lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
            If objdataview.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
        ' Runs whether or not the fetch failed, so permissions are enforced even when the
        ' row-count logic was skipped.
        EnableDisableButtons()

    End Sub
    
    Public Function GenerateFilterExpression() As String
        ' Each criterion is appended with a trailing " And ", and the final VehicleLogId condition
        ' closes the chain so the expression never ends on a dangling And.
        FilterExpression = ""

        If Trim(txt_VehicleNumber.Text) <> "" Then
            ' Single quotes in user text are doubled to keep the literal intact, for example AB'1
            ' becomes " VehicleNumber Like '%AB''1%' And ".
            FilterExpression += " VehicleNumber Like '%" & Replace(txt_VehicleNumber.Text, "'", "''") & "%' And "
        End If

        If drp_GateNumber.Text <> "All" Then
            FilterExpression += " GateNumber='" + Replace(drp_GateNumber.Text, "'", "''") + "' And "
        End If

        If Trim(txt_concernPerson.Text) <> "" Then
            ' The typed text is matched against the EmployeeName shown in the Concern Person column.
            FilterExpression += " EmployeeName Like '%" & Replace(txt_concernPerson.Text, "'", "''") & "%' And "
        End If

        ' Status is qualified with the VehicleLogs table name, unlike the other columns.
        If drp_Status.Text <> "All" Then
            FilterExpression += " VehicleLogs.Status = '" + Replace(drp_Status.Text, "'", "''") + "' And "
        End If

        ' The from and to dates are widened to 00:00:00 and 23:59:59, so both end days are fully
        ' included.
        FilterExpression += " VehicleInTime >= #" & dtp_fromDate.Value.ToString("yyyy-MM-dd") & " 00:00:00 # And "
        FilterExpression += " VehicleInTime <= #" & dtp_todate.Value.ToString("yyyy-MM-dd") & " 23:59:59 # And "

        FilterExpression += "  VehicleLogId >0  "
        Return FilterExpression

    End Function
    Private Sub LoadGateNumber()
        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim alGateNumberList As New ArrayList
        ' "All" is added first so it becomes the first drop-down entry. It is also the value that
        ' GenerateFilterExpression skips.
        alGateNumberList.Add("All")
        eTimeTrackLiteLibrary.Manage.VehicleLogManagement.GetGateNumberList(alGateNumberList, objErrorObj)
        ' On error the drop-down keeps its previous data source.
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_GateNumber.DataSource = alGateNumberList
    End Sub
End Class
