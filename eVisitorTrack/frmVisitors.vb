' Lists visitors in a grid filtered by name, company and type, and lets users add, edit or delete
' them through a detail dialog. On load it fills the type dropdown, queries the grid, then applies
' permissions. After a dialog reports a change, or a delete succeeds, it reloads the type list
' before the grid so new types appear in the dropdown. Button state is set in two passes:
' PopulateDatagrid enables or disables by row count, then EnableDisableButtons turns off whatever
' the logged-in user lacks permission for.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports eTimeTrackLiteLibrary
Public Class frmVisitors
    Public objVistorLogs As New eTimeTrackLiteLibrary.Data.Master.VisitorLogs
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Only btn_Delete_Click uses this field; LoadVisitorType and PopulateDatagrid declare their
    ''' own local objError.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Private Sub frmVisitors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only designer-defined columns show, and one of them must be named "Id", since edit and
        ' delete read it.
        Me.dg_VisitorList.AutoGenerateColumns = False
        LoadVisitorType()
        PopulateDatagrid()
        EnableDisableButtons()

    End Sub
    ''' <summary>
    ''' It only ever disables, so it must run after PopulateDatagrid's enabling pass or a permission
    ''' could be overridden.
    ''' </summary>
    Private Sub EnableDisableButtons()
        If Not Main.objLoginUser.PermissionNameList.Contains("AddVisitors") Then
            Me.btn_Add.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("EditVisitors") Then
            Me.btn_Edit.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteVisitors") Then
            Me.btn_Delete.Enabled = False
        End If
    End Sub
    Private Sub PopulateDatagrid()
        Dim objVisitorsView As New DataView
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim filtercondition As String = ""
        ' For name O'Neil and type All the filter becomes " VisitorName Like '%O''Neil%' and
        ' VisitorId >0 ".
        GenerateFilterExpression(filtercondition)
        eTimeTrackLiteLibrary.Manage.VisitorManagement.GetVisitorsDetailWithFilterExperession(objVisitorsView, filtercondition, objError)
        If objError.Message = "" Then
            ' Edit and delete read the selected row's Id, so they are turned off when the filter
            ' matches no rows.
            If objVisitorsView.Count = 0 Then
                Me.btn_Edit.Enabled = False
                Me.btn_Delete.Enabled = False
            Else
                btn_Add.Enabled = True
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If

            ' The grid is rebound only on success; on error it keeps showing the previous rows.
            Me.dg_VisitorList.DataSource = objVisitorsView
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        EnableDisableButtons()
    End Sub
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each optional clause ends in " and ", and the VisitorId &gt;0 clause that always follows
    ''' closes the expression, so the result is never empty or left dangling. Single quotes are
    ''' doubled to keep user text inside the string literal.
    ''' </summary>
    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)
        If (Trim(txt_Visitorname.Text) <> "") Then
            FilterExpression = FilterExpression + " VisitorName" + " Like " + "'%" + Replace(Trim(txt_Visitorname.Text), "'", "''") + "%' and "
        End If
        If (Trim(txt_VisitorCompany.Text) <> "") Then
            FilterExpression = FilterExpression + " VisitorCompany" + " Like " + "'%" + Replace(Trim(txt_VisitorCompany.Text), "'", "''") + "%' and "
        End If
        ' "All" is the first item LoadVisitorType puts in the list, and choosing it skips the type
        ' clause.
        If (Trim(drp_VisitorType.Text) <> "All") Then
            FilterExpression = FilterExpression + " VisitorType" + " = " + "'" + Replace(Trim(drp_VisitorType.Text), "'", "''") + "' and "
        End If
        FilterExpression = FilterExpression + "  VisitorId " + ">0 "
    End Sub
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objVisitorDetails As New eVisitorTrack.frmVisitorDetails
        Dim objVisitors As New eTimeTrackLiteLibrary.Data.Master.Visitors
        objVisitors.VisitorId = 0
        objVisitorDetails.objVisitors = objVisitors
        objVisitorDetails.ShowDialog()
        If objVisitorDetails.Isdirty Then
            LoadVisitorType()
            PopulateDatagrid()
            ' The new row is located by Main.LastAddedId, because objVisitors here still carries
            ' VisitorId 0.
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(dg_VisitorList, Main.LastAddedId)
            Me.dg_VisitorList.Select()
        End If
    End Sub
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim objVisitorDetails As New eVisitorTrack.frmVisitorDetails
        Dim objVisitors As New eTimeTrackLiteLibrary.Data.Master.Visitors
        ' The target row is the row of the first selected cell, not necessarily the current row.
        objVisitors.VisitorId = Me.dg_VisitorList.Rows(Me.dg_VisitorList.SelectedCells(0).RowIndex).Cells("Id").Value
        objVisitorDetails.objVisitors = objVisitors
        objVisitorDetails.ShowDialog()
        If objVisitorDetails.Isdirty Then
            LoadVisitorType()
            PopulateDatagrid()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(dg_VisitorList, objVisitors.VisitorId)
            Me.dg_VisitorList.Select()
        End If
    End Sub
    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If (MessageBox.Show("Are you sure you want to delete?", "Delete Visitor", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            Dim VisitorId As Integer = Me.dg_VisitorList.Rows(Me.dg_VisitorList.SelectedCells(0).RowIndex).Cells("Id").Value
            eTimeTrackLiteLibrary.Manage.VisitorManagement.DeleteVisitors(VisitorId, objError)
            ' An empty error message means the library call succeeded.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Visitor Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadVisitorType()
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub LoadVisitorType()
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim VisitorTypeList As New ArrayList
        ' "All" is added before the library appends the distinct types, so it sits at index 0.
        VisitorTypeList.Add("All")
        eTimeTrackLiteLibrary.Manage.VisitorManagement.GetDistinctVisitorType(VisitorTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure the dropdown keeps its earlier data source.
            Exit Sub
        Else
            Me.drp_VisitorType.DataSource = VisitorTypeList
        End If
    End Sub

    ''' <summary>
    ''' Filter text changes take effect only when this button is clicked.
    ''' </summary>
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub
End Class
