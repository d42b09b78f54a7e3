' Lists the commands the server has sent to controllers in a grid and lets the user delete
' selected ones or refresh the list. PopulateDatagrid loads the rows through
' ControllerCommandManagement, shows the count and fills a readable status column. Load, Refresh
' and a successful delete all run it. Every data call reports failure through the shared objError,
' whose non-empty Message means an error.
Imports eTimeTrackLiteLibrary
Imports System.Windows.Forms
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmServerSentCommands
    Dim objError As ErrorObj = New ErrorObj()

    Private Sub frmServerSentCommands_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Turning column generation off keeps only the grid's predefined columns, which the code
        ' reads by name ("Id", "Status", "Status1").
        Me.Dg_ServerSentCommands.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        PopulateDatagrid()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' objError is reset first so that a message left over from an earlier call does not look
        ' like a failure of this delete.
        objError = New ErrorObj()

        Dim arr As New ArrayList
        Dim j As Integer = 0
        Dim res As Integer = MessageBox.Show("Are you sure you want to delete?", "Delete Commands", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If res = DialogResult.Yes Then
            If Me.Dg_ServerSentCommands.Rows.Count > 0 Then
                ' This collects one entry for each selected row and then sends them to
                ' DeleteControllerCommands as a single batch.
                Do Until j = Me.Dg_ServerSentCommands.SelectedRows.Count
                    Dim ControllerCommandID As Integer
                    ControllerCommandID = Me.Dg_ServerSentCommands.SelectedRows(j).Cells("Id").Value.ToString() & ","
                    arr.Add(ControllerCommandID)
                    j += 1
                Loop
                Manage.ControllerCommandManagement.DeleteControllerCommands(arr, objError)

                If Not (objError.Message = "") Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Commands Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The grid is reloaded only on success, so deleted rows vanish and the total
                    ' count updates.
                    PopulateDatagrid()
                End If
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim i As Integer
        Dim _defaultView As DataView = New DataView
        objError = New ErrorObj()

        Manage.ControllerCommandManagement.GetControllerCommands(_defaultView, objError)
        If Not (objError.Message = "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.Dg_ServerSentCommands.DataSource = _defaultView
            Me.lbl_TotalRecords.Text = "Total Records :  " & _defaultView.Count

        End If
        ' The context menu is enabled only when there are rows to act on. If loading failed, this
        ' reflects whatever rows were already shown.
        If Me.Dg_ServerSentCommands.Rows.Count > 0 Then
            ct_ServerSentCommands.Enabled = True
        Else
            ct_ServerSentCommands.Enabled = False
        End If
        ' This maps the raw Status code to text. "1" and "2" both show Pending, "0" shows Success,
        ' and any other value leaves Status1 unchanged.
        For i = 0 To Me.Dg_ServerSentCommands.Rows.Count - 1 Step 1
            If CType(Me.Dg_ServerSentCommands.Rows(i).Cells("Status"), DataGridViewTextBoxCell).Value = "1" Then
                CType(Me.Dg_ServerSentCommands.Rows(i).Cells("Status1"), DataGridViewTextBoxCell).Value = "Pending"
            ElseIf CType(Me.Dg_ServerSentCommands.Rows(i).Cells("Status"), DataGridViewTextBoxCell).Value = "0" Then
                CType(Me.Dg_ServerSentCommands.Rows(i).Cells("Status1"), DataGridViewTextBoxCell).Value = " Success "
            ElseIf CType(Me.Dg_ServerSentCommands.Rows(i).Cells("Status"), DataGridViewTextBoxCell).Value = "2" Then
                CType(Me.Dg_ServerSentCommands.Rows(i).Cells("Status1"), DataGridViewTextBoxCell).Value = " Pending "
            End If
        Next
    End Sub

    Private Sub lnk_Refresh_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Refresh.LinkClicked
        PopulateDatagrid()
    End Sub
End Class
