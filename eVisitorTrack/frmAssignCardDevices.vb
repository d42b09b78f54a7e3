Imports eTimeTrackLiteLibrary

''' <summary>
''' Lets the user assign an access card to a set of devices for a date range and daily time window.
''' The grid and card list must be filled before existing assignments are applied to them.
''' </summary>
Public Class frmAssignCardDevices
    ''' <summary>
    ''' Card to preselect and prefill. The caller sets it before the form loads.
    ''' </summary>
    Public AccessCardId As Integer
    Private Sub frmAssignCardDevices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters. The dropdown must be bound and the grid filled before
        ' LoadAccessCardDetails sets SelectedValue and ticks device rows.
        LoadAccessCards()
        PopulateDatagrid()
        LoadAccessCardDetails()
    End Sub
    Private Sub EnableDisableButtons()
        ' This only disables the button; nothing here enables it again.
        If Not Main.objLoginUser.PermissionNameList.Contains("AddVisitors") Then
            btn_AssignCard.Enabled = False
        End If
    End Sub
    Sub LoadAccessCardDetails()
        drp_AccessCard.SelectedValue = AccessCardId
        Dim AllAccessCards = New DataView
        Dim objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.AccessCardManagement.GetAccessCardDevicesByAccessCardId(AllAccessCards, AccessCardId, objError)
        ' One row per device already holding this card. The date and time controls end up with the
        ' values of the last row read, while every matching device row gets ticked.
        For Each dataRow As DataRow In AllAccessCards.ToTable().Rows
            dtpFromDate.Value = dataRow("FromDate")
            dtpToDate.Value = dataRow("ToDate")
            drp_AccessCard.SelectedValue = AccessCardId
            msktxt_BeginTime.Text = dataRow("BeginTime")
            msktxt_EndTime.Text = dataRow("EndTime")
            For Each row As DataGridViewRow In Dg_Devices.Rows
                ' Late-bound comparison between the grid's Id cell and the assignment's DeviceId,
                ' so a device is ticked when the two values compare equal.
                If row.Cells("Id").Value = dataRow("DeviceId") Then
                    row.Cells("Check").Value = 1
                End If
            Next
        Next
    End Sub

    Sub PopulateDatagrid()
        Dg_Devices.AutoGenerateColumns = False
        Dim AllDevices = New DataView
        Dim objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim sortExpression As String
        sortExpression = ""
        ' An empty filter and empty sort expression are passed, so all devices come back in
        ' default order.
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetails(AllDevices, objError, "", sortExpression)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Devices.DataSource = AllDevices
            lbl_TotalRecords.Text = "Total Records :  " & AllDevices.Count
        End If
        ' Runs whether or not loading failed, so the permission rule holds even on an empty grid.
        EnableDisableButtons()
    End Sub

    Private Sub btn_AssignCard_Click(sender As Object, e As EventArgs) Handles btn_AssignCard.Click
        ' Commits a check box still being edited (a click on the button does not on Mono).
        Dg_Devices.EndEdit()
        Dim objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim selectedAccessCardId As Integer = drp_AccessCard.SelectedValue
        ' Dates are sent as fixed-format text (year-month-day) regardless of the display culture.
        Dim fromDate As String = dtpFromDate.Value.ToString("yyyy-MM-dd")
        Dim toDate As String = dtpToDate.Value.ToString("yyyy-MM-dd")
        Dim beginTime As String = msktxt_BeginTime.Text
        Dim endTime As String = msktxt_EndTime.Text

        ' Both times are checked before any device is touched, so a bad time never leaves a
        ' partial assignment.
        If eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateTime(beginTime) = False Then
            MessageBox.Show("Please Enter Valid Begin Time", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateTime(endTime) = False Then
            MessageBox.Show("Please Enter Valid End Time", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        ' Devices are handled in grid order. An error stops the loop, and devices earlier in the
        ' loop keep their assignments.
        For Each row As DataGridViewRow In Dg_Devices.Rows
            If row.Cells("Check").Value = 1 Then 'Only Checked devices will be assigneds
                'Find the next free time zone index for the device and pass it
                Dim deviceId As Integer = row.Cells("Id").Value
                Dim timeZoneIndexesListForDevice = New ArrayList
                objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                eTimeTrackLiteLibrary.Manage.AccessCardManagement.GetTimeZoneIndexesByDeviceId(deviceId, timeZoneIndexesListForDevice, objError)

                timeZoneIndexesListForDevice.Sort()
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message)
                    Exit Sub
                End If
                ' Finds the lowest time zone index from 1 to 50 not already used on this device.
                ' For example, if 1, 2 and 4 are in use, 3 is tried.
                Dim index As Integer
                index = 1
                Try
                    While index <= 50
                        If timeZoneIndexesListForDevice.IndexOf(index) < 0 Then
                            ' On success the loop stops with index holding the slot used. On
                            ' failure the form reports it and stops.
                            eTimeTrackLiteLibrary.Manage.AccessCardManagement.AssignAccessCardToDevice(selectedAccessCardId, deviceId, fromDate, toDate, beginTime, endTime, index, objError)
                            If objError.Message = "" Then
                                Exit While
                            Else
                                MessageBox.Show(objError.Message)
                                Exit Sub
                            End If

                        End If
                        index += 1
                    End While
                    ' The index passes 50 only when the loop ran out without finding a free slot,
                    ' because a successful assignment exits early.
                    If index > 50 Then
                        MessageBox.Show("No free time zone index is available for the selected device", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try

            End If
        Next
        ' Shown even if no device was ticked, since the loop then does nothing.
        MessageBox.Show("Access Card Assigned successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Close()

    End Sub

    ''' <summary>
    ''' Fills the card dropdown with Id as value and Name as text. When no cards exist, binding is
    ''' skipped and the dropdown stays empty.
    ''' </summary>
    Sub LoadAccessCards()
        Dim objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim AllAccessCard = New ArrayList
        eTimeTrackLiteLibrary.Manage.AccessCardManagement.GetAccessCardList(AllAccessCard, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If AllAccessCard.Count > 0 Then
            drp_AccessCard.DataSource = AllAccessCard
            drp_AccessCard.ValueMember = "Id"
            drp_AccessCard.DisplayMember = "Name"
        End If
    End Sub

    Private Sub chk_CheckAll_CheckedChanged(sender As Object, e As EventArgs) Handles chk_CheckAll.CheckedChanged
        If chk_CheckAll.Checked Then
            ' The range runs one past the last row, and the guard skips that extra step. Each
            ' existing row from 0 to Count minus one is set.
            For i As Integer = 0 To Dg_Devices.Rows.Count
                If Dg_Devices.Rows.Count <> i Then
                    Dg_Devices.Rows(i).Cells("Check").Value = 1
                End If
            Next
        Else
            For i As Integer = 0 To Dg_Devices.Rows.Count
                If Dg_Devices.Rows.Count <> i Then
                    Dg_Devices.Rows(i).Cells("Check").Value = 0
                End If
            Next
        End If
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
