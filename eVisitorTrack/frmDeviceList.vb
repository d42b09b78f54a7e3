' Lists devices in a grid that can be filtered by short name and location, with buttons to add,
' edit and delete a device. Loading fills the location drop-down first and then the grid, because
' the filter expression reads the drop-down's current selection. Add and edit open
' frmDeviceDetails as a modal dialog, then refill the grid and reselect the affected row by id.
' The form-level objError is shared by the delete and refresh paths, so PopulateDatagrid resets it
' before each query.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

Public Class frmDeviceList
    Dim objError As New ErrorObj
    Private Sub frmDevices_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadFilterLocation()
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Only ever disables buttons. PopulateDatagrid calls it last, so a missing permission
    ''' overrides the count-based enabling done just before. The Add button is governed by
    ''' permission alone.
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
    Public Sub LoadFilterLocation()
        Dim oError As New ErrorObj()
        Dim mList As New ArrayList()
        ' Fills mList with location strings. If an error message comes back, the drop-down is left
        ' untouched and no item is selected.
        DeviceManagement.GetLocationlist(mList, oError)

        If oError.Message = "" Then
            ' "All" at index 0 is the sentinel value that GenerateFilterExpression and
            ' btn_reset_Click compare against to mean no location filter.
            drp_FilterLocation.Items.Insert(0, "All")
            Dim strLocation As String
            For Each strLocation In mList
                drp_FilterLocation.Items.Add(strLocation)
            Next
            drp_FilterLocation.SelectedIndex = 0
        End If
    End Sub

    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        Dim frm As New frmDeviceDetails
        ' Id 0 tells the details dialog to create a new device. After it closes, the id it holds
        ' is used to highlight the new row.
        frm.DeviceId = 0
        frm.ShowDialog()
        If frm.IsDirty Then
            PopulateDatagrid()
            Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Devices, frm.DeviceId)
        End If
    End Sub

    Private Sub btn_Edit_Click(sender As Object, e As EventArgs) Handles btn_Edit.Click
        Dim id As Integer
        If Dg_Devices.SelectedRows.Count = 0 Then
            MessageBox.Show("Please Select the Record That You Want To Update", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Reads the row of the first selected cell rather than SelectedRows, so edit and delete
        ' act on the row holding the selection's first cell.
        Dim sDeviceSName As String = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("DeviceSName").Value

        If sDeviceSName = "Mobile" Then
            MessageBox.Show("Cannot edit device with short name 'Mobile'", "Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        id = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("Id").Value
        Dim frm As New frmDeviceDetails
        frm.DeviceId = id
        frm.ShowDialog()
        ' The grid is refreshed and the row reselected whether or not the dialog changed anything.
        PopulateDatagrid()
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Devices, id)
    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click
        If Dg_Devices.SelectedRows.Count = 0 Then
            MessageBox.Show("Please Select the Record That You Want To Delete", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim dialogResult As DialogResult = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Device", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dialogResult = Windows.Forms.DialogResult.Yes Then
            Dim id As Integer = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("Id").Value
            DeviceManagement.DeleteDeviceById(id, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Device deleted successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        ' With generation off, only the columns defined on the grid are shown.
        Dg_Devices.AutoGenerateColumns = False
        Dim dvDeviceData As New DataView
        ' A fresh ErrorObj keeps a message left by an earlier failed delete from being reported as
        ' a query error.
        objError = New ErrorObj
        Dim filterExp As String = GenerateFilterExpression()
        DeviceManagement.GetDeviceDetails(dvDeviceData, objError, "", filterExp)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Devices.DataSource = dvDeviceData
            lbl_TotalRecords.Text = "Total Records :  " & dvDeviceData.Count
            If dvDeviceData.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
        EnableDisableButtons()
    End Sub

    Public Function GenerateFilterExpression() As String
        ' Each optional clause ends in "and", so the fixed DeviceId clause always closes the
        ' expression. For example, name "A1" with location "All" gives " DeviceSName Like '%A1%'
        ' and   DeviceId >0 ".
        Dim FilterExpression As String = ""
        FilterExpression = ""
        If Trim(txt_DeviceName.Text) <> "" Then
            FilterExpression += " DeviceSName Like '%" & EscapeLikeValue(txt_DeviceName.Text) & "%' and "
        End If
        If Me.drp_FilterLocation.SelectedItem <> "All" Then
            ' Single quotes in the location are doubled so the name stays inside the quoted
            ' literal.
            FilterExpression += " DeviceLocation = '" + Replace(CStr(drp_FilterLocation.SelectedItem), "'", "''") + "' And "
        End If
        FilterExpression += "  DeviceId >0 "
        Return FilterExpression
    End Function

    ' Encloses the Like wildcards and brackets in brackets and doubles single quotes, so that the
    ' typed text is matched literally.
    Private Function EscapeLikeValue(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In value
            Select Case c
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Sub btn_filter_Click(sender As Object, e As EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(sender As Object, e As EventArgs) Handles btn_reset.Click
        txt_DeviceName.Text = ""
        ' Selecting the "All" item by value restores the unfiltered location state before the grid
        ' is refilled.
        drp_FilterLocation.SelectedItem = "All"

        PopulateDatagrid()
    End Sub

End Class
