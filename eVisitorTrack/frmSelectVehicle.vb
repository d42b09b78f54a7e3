' Lets the user pick a vehicle from a filterable grid and hands the chosen row back through public
' fields. On load the type dropdown is filled first, then the grid is filled using a filter built
' from the number box and the chosen type. Select copies the row into objVehicleLogs and sets
' IsDirty before closing, so the caller reads both afterwards; Cancel closes with IsDirty still
' False.
Imports eTimeTrackLiteLibrary
Public Class frmSelectVehicle

    Public objVehicleLogs As New Data.Master.VehicleLogs
    Public IsDirty As Boolean = False

    Private Sub frmSelectVehicle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the grid's own columns show, so the cell names read in btn_Select_Click must exist
        ' among them.
        dg_VehicleList.AutoGenerateColumns = False

        LoadVehicleType()

        PopulateDatagrid()
    End Sub

    Private Sub PopulateDatagrid()
        Dim dtView As New DataView
        Dim objError As New Data.Common.ErrorObj
        Dim FilterExpression As String

        FilterExpression = ""

        ' Typing AB and choosing Car gives " VehicleNumber Like '%AB%' and  VehicleType = 'Car'
        ' And   VehicleId >0 and RecordStatus=1".
        GenerateFilterExpression(FilterExpression)

        Manage.VehicleManagement.GetSelectedVehicles(dtView, FilterExpression, objError, " asc")

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' An empty result disables Select, since its handler reads SelectedRows(0).
            If dtView.Count = 0 Then
                btn_Select.Enabled = False
            Else
                btn_Select.Enabled = True
            End If
            dg_VehicleList.DataSource = dtView
        End If
    End Sub

    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)
        If Trim(txt_VehicleNumber.Text) <> "" Then
            ' Quotes are doubled to keep the text inside the literal; each clause ends in "and"
            ' because the fixed condition is always appended last.
            FilterExpression = FilterExpression & " VehicleNumber Like '%" & Replace(Trim(txt_VehicleNumber.Text), "'", "''") & "%' and "
        End If
        If drp_VehicleType.SelectedItem IsNot Nothing AndAlso drp_VehicleType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " VehicleType = '" & Replace(CStr(drp_VehicleType.SelectedItem), "'", "''") & "' And "
        End If
        ' Always appended, so the filter is never empty.
        FilterExpression = FilterExpression & "  VehicleId >0 and RecordStatus=1"
    End Sub

    Private Sub btn_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Select.Click

        objVehicleLogs.VehicleNumber = dg_VehicleList.SelectedRows(0).Cells("VehicleNumber").Value
        objVehicleLogs.VehicleType = dg_VehicleList.SelectedRows(0).Cells("VehicleType").Value
        objVehicleLogs.VehicleModel = dg_VehicleList.SelectedRows(0).Cells("VehicleModel").Value
        objVehicleLogs.VehicleOwnerName = dg_VehicleList.SelectedRows(0).Cells("VehicleOwnerName").Value
        objVehicleLogs.VehicleBrand = dg_VehicleList.SelectedRows(0).Cells("VehicleBrand").Value
        objVehicleLogs.VehicleOwnerPhoneNumber = dg_VehicleList.SelectedRows(0).Cells("VehicleOwnerPhoneNumber").Value
        objVehicleLogs.VehicleEdition = dg_VehicleList.SelectedRows(0).Cells("VehicleEdition").Value
        objVehicleLogs.VehicleId = dg_VehicleList.SelectedRows(0).Cells("VehicleId").Value

        ' Tells the caller a vehicle was chosen.
        IsDirty = True
        Me.Close()
    End Sub
    Private Sub LoadVehicleType()
        Dim objErrObj As New Data.Common.ErrorObj
        Dim VehicleTypeList As New ArrayList

        ' Added first, so it is the default and means no type filter.
        VehicleTypeList.Add("All")

        Manage.VehicleManagement.GetVehicleTypeList(VehicleTypeList, objErrObj)

        ' On error the dropdown stays unbound, so SelectedItem is Nothing and no type clause is
        ' added.
        If objErrObj.Message <> "" Then
            MessageBox.Show(objErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_VehicleType.DataSource = VehicleTypeList
        End If
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click

        PopulateDatagrid()
    End Sub
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
End Class
