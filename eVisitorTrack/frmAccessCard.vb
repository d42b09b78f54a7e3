Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmAccessCard
    Dim InitialFlag As Boolean = False
    Dim objdataview As New DataView
    Dim EmployeeList As New ArrayList
    Dim RowSelect As New ArrayList
    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterExpressionForFilter As String
    Dim FilterFlag As Boolean = False
    Dim AscDssc As String = " Asc"
    '****************************************************************************************************
    'Name                   : AccessCard_Load
    'Parameters             : sender, e
    'Description            : It loads the Access Card form and populate the Datagridview
    'Modification List      : Not yet any modification
    'Date                   : 23 March 2007
    '****************************************************************************************************
    Private Sub AccessCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the four designer columns are shown, bound by DataPropertyName. The hidden "Id"
        ' column must stay, because Edit and Delete read the key from it.
        Dg_AccessCard.AutoGenerateColumns = False
        PopulateDatagrid()

    End Sub
    '****************************************************************************************************
    'Name                   : EnableDisableButtons
    'Parameters             : 
    'Description            : It Enable or Disable the buttons according to the permission of the user.
    'Modification List      : Not yet any modification
    'Date                   : 23 March 2007
    '****************************************************************************************************
    Private Sub EnableDisableButtons()
        If Not Main.objLoginUser.PermissionNameList.Contains("AddVisitors") Then
            btn_Add.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("EditVisitors") Then
            btn_Edit.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteVisitors") Then
            btn_Delete.Enabled = False
        End If
    End Sub
    '****************************************************************************************************
    'Name                   : PopulateDatagrid
    'Parameters             : 
    'Description            : It reterive the Access Card and populates it in the Datagridview.
    'Modification List      : Not yet any modification
    'Date                   : 23 March 2007
    'Revision History       : 29 March, 2007
    '****************************************************************************************************
    Private Sub PopulateDatagrid()
        ' A fresh ErrorObj is used so that a message left from an earlier call is not taken as a
        ' new failure.
        objError = New ErrorObj()
        FilterExpression = GenerateFilterExpression()
        Manage.AccessCardManagement.GetAccessCardDetailsWithFilterExperession(objdataview, FilterExpression, objError)
        If Not (objError.Message = "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The grid is rebound only on success; on error it keeps its previous rows and count.
            Dg_AccessCard.DataSource = objdataview
            lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
            ' With no rows, Edit and Delete are disabled because both read the Id cell of the
            ' selected row.
            If objdataview.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
        ' This runs last so that a missing permission overrides the enabling done from the record
        ' count above. Moving it earlier would let a user without the permission edit or delete.
        ' It also runs when the load fails.
        EnableDisableButtons()
    End Sub
    '****************************************************************************************************
    'Name                   : GenerateFilterExpression
    'Parameters             : 
    'Description            : It generates the filterExpression and return the filterExpession.
    'Modification List      : Not yet any modification
    'Date                   : 23 March 2007
    'Revision History       : 29 March, 2007
    '****************************************************************************************************
    Public Function GenerateFilterExpression() As String
        FilterExpression = ""
        If Trim(txt_CardNumber.Text) <> "" Then
            ' Single quotes are doubled so the typed value stays inside the quoted literal. The
            ' empty test uses the trimmed text, but the pattern uses the text as typed, so
            ' surrounding spaces take part in the match.
            FilterExpression = FilterExpression & " AccessCardNumber Like '%" & Replace(txt_CardNumber.Text, "'", "''") & "%' and "
        End If

        If Trim(txt_CardName.Text) <> "" Then
            FilterExpression = FilterExpression & " AccessCardName Like '%" & Replace(txt_CardName.Text, "'", "''") & "%' and "
        End If

        ' Every clause above ends in " and ", so this last term must always be appended to close
        ' the expression. Rows with an AccessCardId of 0 or less are also left out. Example: card
        ' number O'Neil alone gives " AccessCardNumber Like '%O''Neil%' and   AccessCardId >0 ".
        FilterExpression = FilterExpression & "  AccessCardId >0 "
        Return FilterExpression
    End Function
    '****************************************************************************************************
    'Name                   : btn_Add_Click
    'Parameters             : sender, e
    'Description            : It opens Add Access Card form for Inserting new AccessCard Record.
    'Modification List      : Not yet any modification
    'Date                   : 23 March 2007
    '****************************************************************************************************
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim frmAccessCardDetailsobj As New frmAccessCardDetails()
        frmAccessCardDetailsobj.Owner = Me
        ' Add passes an Id of 0. After the dialog the same field is read back to reselect the row.
        frmAccessCardDetailsobj.objAccessCard.AccessCardId = 0
        frmAccessCardDetailsobj.ShowDialog()
        'Refresh the Data grid
        If frmAccessCardDetailsobj.Isdirty Then
            InitialFlag = True
            PopulateDatagrid()
            ' Rebinding loses the selection, so the row is selected again by its Id after the
            ' refresh.
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_AccessCard, frmAccessCardDetailsobj.objAccessCard.AccessCardId)
            Dg_AccessCard.Select()
        End If
    End Sub
    '****************************************************************************************************
    'Name                   : btn_Edit_Click
    'Parameters             : sender, e
    'Description            : It opens Edit Access Card form for Edit existing AccessCard Record.
    'Modification List      : Not yet any modification
    'Date                   : 23 March 2007
    '****************************************************************************************************
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        If Dg_AccessCard.SelectedRows.Count > 0 Then
            Dim frmAccessCardDetailsobj As New frmAccessCardDetails()
            frmAccessCardDetailsobj.Owner = Me
            frmAccessCardDetailsobj.objAccessCard.AccessCardId = CInt(Dg_AccessCard.SelectedRows(0).Cells("Id").Value)
            frmAccessCardDetailsobj.ShowDialog()
            'Refresh the Data grid
            If frmAccessCardDetailsobj.Isdirty Then
                InitialFlag = True
                PopulateDatagrid()
                Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_AccessCard, frmAccessCardDetailsobj.objAccessCard.AccessCardId)
                Dg_AccessCard.Select()
            End If
        End If
    End Sub
    '****************************************************************************************************
    'Name                   : btn_Delete_Click
    'Parameters             : sender, e
    'Description            : It Delete the existing AccessCard from the db.
    'Modification List      : Not yet any modification
    'Date                   : 23 March 2007
    'Revision History       : 29 March, 2007
    '****************************************************************************************************
    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        ' This local ErrorObj shadows the form's field, so a delete error never reaches the field
        ' used by PopulateDatagrid.
        Dim objError As New ErrorObj()
        If Dg_AccessCard.SelectedCells.Count > 0 Then
            If MessageBox.Show("Are you sure you want to delete?", "Delete Access Card", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The row is found from the first selected cell. With FullRowSelect and
                ' MultiSelect off, that is the single selected row.
                Dim AccessCardId As Integer = CInt(Dg_AccessCard.Rows(Dg_AccessCard.SelectedCells.Item(0).RowIndex).Cells("Id").Value)
                Manage.AccessCardManagement.DeleteAccessCard(AccessCardId, objError)
                If Not (objError.Message = "") Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Access Card Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    InitialFlag = True
                    PopulateDatagrid()
                    Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_AccessCard, AccessCardId)
                    Dg_AccessCard.Select()
                End If
            End If
        End If
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        ' The filter is rebuilt from the text boxes as they stand at the time of the click.
        PopulateDatagrid()
    End Sub
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        txt_CardNumber.Text = ""
        txt_CardName.Text = ""
        ' Both boxes are cleared first, so the reload uses only the "AccessCardId >0" term.
        PopulateDatagrid()

    End Sub
End Class
