' Lists access-card-to-device assignments in a grid, filtered by card number, card name and
' device, and lets the user add or delete assignments. On load the device dropdown is filled
' before the grid is populated, because building the filter reads the dropdown's selected value.
' Filtering, resetting, closing the add dialog and deleting all reload the grid through
' PopulateDatagrid. PopulateDatagrid sets the Delete button from the row count and then re-applies
' the permission checks.
Imports eTimeTrackLiteLibrary
Public Class frmAccessCardDevices
    Private Sub frmAccessCardDevices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDevice()
        Dg_AccessCard.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' This runs after PopulateDatagrid enables Delete for a non-empty grid, so a missing
    ''' permission still wins. It only disables buttons and never re-enables them.
    ''' </summary>
    Private Sub EnableDisableButtons()
        If Not objLoginUser.PermissionNameList.Contains("AddVisitors") Then
            btn_Add.Enabled = False
        End If
        If Not objLoginUser.PermissionNameList.Contains("DeleteVisitors") Then
            btn_Delete.Enabled = False
        End If
    End Sub
    Sub PopulateDatagrid()
        Dim objErObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objDv As New DataView
        Dim Filterexpression As String
        Filterexpression = ""
        Filterexpression = GenerateFilterExpression()
        eTimeTrackLiteLibrary.Manage.AccessCardManagement.GetAccessCardDevicesWithFilterExperession(objDv, Filterexpression, objErObj)
        ' A non-empty error message means the load failed, and the grid then keeps whatever it
        ' showed before.
        If Not objErObj.Message = "" Then
            MessageBox.Show(objErObj.Message)
        Else
            Dg_AccessCard.DataSource = objDv
            lbl_TotalRecords.Text = "Total Records :  " & objDv.Count
            If objDv.Count = 0 Then
                btn_Delete.Enabled = False
            Else
                btn_Delete.Enabled = True
            End If
        End If
        EnableDisableButtons()
    End Sub
    Private Sub LoadDevice()
        Dim alDeviceList As New ArrayList
        Dim objErObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objRl As New eTimeTrackLiteLibrary.Data.Common.RecordList
        ' The "All" entry with Id 0 goes in first, and GenerateFilterExpression treats a selected
        ' value of 0 as no device filter.
        objRl.Id = 0
        objRl.Name = "All"
        alDeviceList.Add(objRl)
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceNamesList(alDeviceList, objErObj)
        If Not objErObj.Message = "" Then
            MessageBox.Show(objErObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If alDeviceList.Count > 0 Then
            drp_Devices.DataSource = alDeviceList
            drp_Devices.ValueMember = "Id"
            drp_Devices.DisplayMember = "Name"
        End If
    End Sub
    ''' <summary>
    ''' Each optional clause ends in " and ", so the closing AccessCardDeviceId term always
    ''' completes the expression. For example, card number 12 with device 3 gives " AccessCardNumber
    ''' Like '%12%' and  DeviceId=3 and   AccessCardDeviceId &gt;0 ".
    ''' </summary>
    Function GenerateFilterExpression() As String
        GenerateFilterExpression = ""
        If Not Trim(txt_CardNumber.Text) = "" Then
            ' Single quotes are doubled so a quote typed by the user stays literal inside the
            ' quoted filter value.
            GenerateFilterExpression = GenerateFilterExpression & " AccessCardNumber Like '%" & Replace(txt_CardNumber.Text, "'", "''") & "%' and "
        End If
        If Not Trim(txt_CardName.Text) = "" Then
            GenerateFilterExpression = GenerateFilterExpression & " AccessCardName Like '%" & Replace(txt_CardName.Text, "'", "''") & "%' and "
        End If
        If drp_Devices.SelectedValue <> 0 Then
            GenerateFilterExpression = GenerateFilterExpression & " DeviceId=" & drp_Devices.SelectedValue & " and "
        End If
        GenerateFilterExpression = GenerateFilterExpression & "  AccessCardDeviceId >0 "
    End Function
    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        Dim Frm As New frmAssignCardDevices
        Frm.Owner = Me
        ' ShowDialog blocks until the dialog closes, so the reload that follows includes any
        ' assignments it added.
        Frm.ShowDialog()
        PopulateDatagrid()
    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click
        Dim ObjErobj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim cardDeviceId As Integer
        If Dg_AccessCard.SelectedRows.Count > 0 Then
            If MessageBox.Show("Are you sure you want to delete?", "Delete Access From Device", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                For Each row As DataGridViewRow In Dg_AccessCard.SelectedRows
                    ' The grid's "Id" column holds the assignment key that is passed to the delete
                    ' call.
                    cardDeviceId = CInt(row.Cells("Id").Value)
                    eTimeTrackLiteLibrary.Manage.AccessCardManagement.DeleteAssignAccessCard(cardDeviceId, ObjErobj)
                    If Not ObjErobj.Message = "" Then
                        MessageBox.Show(ObjErobj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Rows deleted before the failing one stay deleted, so the grid is
                        ' reloaded to show them gone.
                        PopulateDatagrid()
                        Exit Sub
                    End If
                Next
                MessageBox.Show("Access Card Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub btn_filter_Click(sender As Object, e As EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(sender As Object, e As EventArgs) Handles btn_reset.Click
        txt_CardNumber.Text = ""
        txt_CardName.Text = ""
        ' Selecting value 0 picks the "All" entry, which removes the device clause from the next
        ' filter.
        drp_Devices.SelectedValue = 0
        PopulateDatagrid()
    End Sub

End Class
