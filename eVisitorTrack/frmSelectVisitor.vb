#Region "Imports"

Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

#End Region

Public Class frmSelectVisitor

#Region "Public attribute"
    ''' <summary>
    ''' The caller should read VisitorId only when IsDirty is True. Close leaves both at their
    ''' defaults.
    ''' </summary>
    Public VisitorId As Integer = 0
    Public IsDirty As Boolean = False

#End Region

#Region "Private attribute"
    Private objError As ErrorObj = New ErrorObj

#End Region

#Region "Form Events"

    ''' <summary>
    ''' Form load event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmVisitors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets datagridview properties
        dg_VisitorList.AutoGenerateColumns = False

        ' Fill the datagrid with all visitors initialy
        PopulateDatagrid()

    End Sub

    ''' <summary>
    ''' Populates the datagrid with the visitor details
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopulateDatagrid()
        Dim objVisitorDs As DataView = New DataView()
        Dim objError As ErrorObj = New ErrorObj
        Dim filterExperession As String

        filterExperession = ""
        GenerateFilterExpression(filterExperession)

        VisitorManagement.GetVisitorsDetailWithFilterExperession(objVisitorDs, filterExperession, objError)
        ' On error the grid and the Select button keep their previous state.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' An empty result disables Select, so SelectedRows(0) is never read on an empty grid.
        If objVisitorDs.Count = 0 Then
            btn_select.Enabled = False
        Else
            btn_select.Enabled = True
        End If
        ' Populate the datagrid
        dg_VisitorList.DataSource = objVisitorDs
    End Sub

    ''' <summary>
    ''' Generates filer experession based on filter keyword
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)
        If Trim(txt_Visitorname.Text) <> "" Then
            ' The keyword matches anywhere in the field. Filled boxes are joined with "and", so a
            ' row must match all of them.
            FilterExpression = FilterExpression & " VisitorName Like '%" & EscapeQuotes(Trim(txt_Visitorname.Text)) & "%' and "
        End If

        If Trim(txt_VisitorCompany.Text) <> "" Then
            FilterExpression = FilterExpression & " VisitorCompany Like '%" & EscapeQuotes(Trim(txt_VisitorCompany.Text)) & "%' and "
        End If

        If Trim(txt_Phone.Text) <> "" Then
            FilterExpression = FilterExpression & " VisitorPhoneNo Like '%" & EscapeQuotes(Trim(txt_Phone.Text)) & "%' and "
        End If

        If Trim(txt_eMail.Text) <> "" Then
            FilterExpression = FilterExpression & " VisitorEmail Like '%" & EscapeQuotes(Trim(txt_eMail.Text)) & "%' and "
        End If

        ' Each clause above ends with "and", so this condition closes the expression. With every
        ' box empty the expression is just "VisitorId >0", which lists all visitors.
        FilterExpression = FilterExpression & "  VisitorId >0 "

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a keyword stays inside its string literal
    ''' </summary>
    ''' <remarks></remarks>
    Private Function EscapeQuotes(ByVal Keyword As String) As String
        ' Doubling quotes keeps the keyword inside its literal. For example, it's becomes it''s.
        Return Replace(Keyword, "'", "''")
    End Function

    ''' <summary>
    ''' Event handler for filter button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Event handler for select button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        ' The grid allows only one full-row selection, so row 0 is the chosen visitor. "Id" is the
        ' hidden column bound to VisitorId.
        VisitorId = CInt(dg_VisitorList.SelectedRows(0).Cells("Id").Value)
        IsDirty = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Event handler for close button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

#End Region

End Class
