' Lists device greetings in a grid and keeps the Edit, Delete and Assign buttons in step with the
' rows and the selection. Load fills the grid through PopulateDatagrid, which fetches rows with a
' filter, reports failures through an ErrorObj message and shows the record count. Add and Edit
' hand a DeviceGreeting to frmDeviceGreetingDetails. If that dialog sets IsDirty, the grid is
' reloaded and a row is reselected by Main.LastAddedId. Assign opens frmAssignEmployeeGreetings
' for rows whose GreetingType is "Personal".
Imports eTimeTrackLiteLibrary
Public Class frmDeviceGreetings

    Private Sub frmGreetings_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only designer columns are shown, and later code reads cells by the names "Id" and
        ' "GreetingType", so those columns must exist.
        Dg_DeviceGreetings.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub
    Private Sub PopulateDatagrid()
        Dim datFilter As String
        Dim MyTable As New DataView
        Dim objError As New Data.Common.ErrorObj

        datFilter = ""
        datFilter = GenerateFilterexpression()
        Manage.DeviceGreetingManagement.GetDeviceGreetingDetails(MyTable, datFilter, objError)
        ' A non-empty message means the fetch failed, and the grid and buttons keep their previous
        ' state.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.Dg_DeviceGreetings.DataSource = MyTable
        Me.lbl_TotalRecords.Text = "Total Records :  " & MyTable.Count()

        ' With no rows, every action that needs a selected greeting is disabled.
        If MyTable.Count() = 0 Then
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
            btn_Assign.Enabled = False
        Else
            btn_Edit.Enabled = True
            btn_Delete.Enabled = True
            ' Assign is enabled only when a selected row is a Personal greeting, and
            ' SelectionChanged keeps this in step afterwards.
            btn_Assign.Enabled = Dg_DeviceGreetings.SelectedRows.Count > 0 AndAlso Dg_DeviceGreetings.SelectedRows(0).Cells("GreetingType").Value.ToString() = "Personal"

        End If
    End Sub



    Public Function GenerateFilterexpression() As String
        Dim filterstring As String = ""
        ' Keeps every greeting with a positive id, so a row with id 0 is left out.
        filterstring = " DeviceGreetingId>0 "
        Return filterstring
    End Function

    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click

        Dim frm As New frmDeviceGreetingDetails
        Dim obj As New Data.Master.DeviceGreeting
        ' Edit passes the selected row's id, while Add passes 0.
        obj.DeviceGreetingId = 0
        frm.objDeviceGreeting = obj
        frm.ShowDialog()
        If frm.IsDirty = True Then
            PopulateDatagrid()
            ' After the reload, reselects the row matching Main.LastAddedId and then gives the
            ' grid focus.
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_DeviceGreetings, Main.LastAddedId)
            Dg_DeviceGreetings.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(sender As Object, e As EventArgs) Handles btn_Edit.Click

        If Dg_DeviceGreetings.SelectedRows.Count > 0 Then
            Dim frm As New frmDeviceGreetingDetails
            Dim obj As New Data.Master.DeviceGreeting
            ' Takes the id from the row of the first selected cell.
            obj.DeviceGreetingId = Me.Dg_DeviceGreetings.Rows(Me.Dg_DeviceGreetings.SelectedCells(0).RowIndex).Cells("Id").Value
            frm.objDeviceGreeting = obj
            frm.ShowDialog()

            If frm.IsDirty = True Then
                PopulateDatagrid()
                ' Reselects using Main.LastAddedId, the same step as after Add.
                Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_DeviceGreetings, Main.LastAddedId)
                Dg_DeviceGreetings.Select()
            End If
        End If
       
    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click
        Dim objError As New Data.Common.ErrorObj
       
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Device Greeting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Runs only after Yes, and takes the id from the row of the first selected cell.
            Dim ID As Integer = Me.Dg_DeviceGreetings.Rows(Me.Dg_DeviceGreetings.SelectedCells(0).RowIndex).Cells("Id").Value
            Manage.DeviceGreetingManagement.DeleteDeviceGreeting(ID, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            MessageBox.Show("Device Greeting Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloading refreshes the record count and the button states.
            PopulateDatagrid()
        End If

    End Sub

    Private Sub Dg_DeviceGreetings_SelectionChanged(sender As Object, e As EventArgs) Handles Dg_DeviceGreetings.SelectionChanged
        ' With no selected row, btn_Assign keeps its current state.
        If Dg_DeviceGreetings.SelectedRows.Count > 0 Then
            If Dg_DeviceGreetings.SelectedRows(0).Cells("GreetingType").Value.ToString() = "Personal" Then
                btn_Assign.Enabled = True
            Else
            btn_Assign.Enabled = False
            End If
        End If
    End Sub

    Private Sub btn_Assign_Click(sender As Object, e As EventArgs) Handles btn_Assign.Click

        Dim frm As New frmAssignEmployeeGreetings
        Dim obj As New Data.Master.EmployeeGreeting
        ' Passes only the greeting id, and the grid is not reloaded after this modal dialog
        ' closes.
        obj.DeviceGreetingId = Me.Dg_DeviceGreetings.SelectedRows(0).Cells("Id").Value
        frm.objEmployeesGreetings = obj
        frm.ShowDialog()
    End Sub
End Class
