' Lists extra hour shift records in a grid and lets the user filter, add, edit and delete them.
' Every refresh goes through PopulateDatagrid. It builds a row filter from the date pickers and
' text boxes through GenerateFilterExpression and DateWiseFiltering, loads the matching rows
' through ExtraHourShiftManagement, and adds a display column for the compensation date. Add and
' edit open frmAddExtraHourShift as a dialog and reload only when that form reports IsDirty. The
' "Edit Extra Hour Shifts" permission decides whether the add, edit and delete buttons can be
' enabled.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmExtraHourShift
    ''' <summary>
    ''' Replaced with a fresh instance before each management call, so a non-empty Message always
    ''' comes from the latest call.
    ''' </summary>
    Private objError As New ErrorObj()
    ''' <summary>
    ''' Shared by GenerateFilterExpression and DateWiseFiltering, which both append to it in turn.
    ''' </summary>
    Private FilterExpression As String = ""
    Private FilterFlag As Boolean = False

    Private Sub frmExtraHourShifts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns are bound by the designer, so extra fields in the view (such as IsCompensated)
        ' do not become columns.
        Dg_Extrahourshift.AutoGenerateColumns = False
        ' The default range runs from one month ago up to the picker's current To date.
        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today())
        PopulateDatagrid()

        ' PopulateDatagrid only ever enables edit and delete for users with this permission, so
        ' these buttons stay off for everyone else.
        If Not Main.objLoginUser.PermissionNameList.Contains("Edit Extra Hour Shifts") Then
            btn_Add.Enabled = False
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim fom As New frmAddExtraHourShift()
        Dim objExtraHourshift As New ExtraHourshift
        ' An Id of zero tells the dialog to create a new record rather than load one.
        objExtraHourshift.ExtraHourshiftId = 0
        fom.objExtraHourshift = objExtraHourshift
        fom.ShowDialog()
        ' The grid is reloaded only when the dialog saved something, and the row with
        ' Main.LastAddedId is then selected and scrolled into view.
        If fom.IsDirty = True Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Extrahourshift, Main.LastAddedId)
            If Dg_Extrahourshift.SelectedRows.Count > 0 Then
                Dg_Extrahourshift.FirstDisplayedScrollingRowIndex = Dg_Extrahourshift.SelectedRows(0).Index
            End If
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim fom As New frmAddExtraHourShift()
        Dim objExtraHourshift As New ExtraHourshift
        ' Reads the Id column of the row holding the first selected cell. These buttons are
        ' disabled when the grid is empty.
        objExtraHourshift.ExtraHourshiftId = CInt(Dg_Extrahourshift.Rows(Dg_Extrahourshift.SelectedCells(0).RowIndex).Cells("Id").Value)
        fom.objExtraHourshift = objExtraHourshift
        fom.ShowDialog()
        If fom.IsDirty = True Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Extrahourshift, Main.LastAddedId)
            If Dg_Extrahourshift.SelectedRows.Count > 0 Then
                Dg_Extrahourshift.FirstDisplayedScrollingRowIndex = Dg_Extrahourshift.SelectedRows(0).Index
            End If
        End If

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj
        Dim dr As DialogResult
        dr = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Extra Hour Shift", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.Yes Then
            Dim _ExtrHourShiftId As Integer = CInt(Dg_Extrahourshift.Rows(Dg_Extrahourshift.SelectedCells(0).RowIndex).Cells("Id").Value)
            ExtraHourShiftManagement.DeleteExtraHourShift(_ExtrHourShiftId, objError)

            ' A non-empty error message means the delete failed, so the grid is not reloaded.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Extra Hour shift Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Only the text filters are cleared; the date range keeps its current values.
        loadDefaults()
        PopulateDatagrid()
    End Sub

    Private Sub dtpFromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_FromDate.CloseUp
        Dim _FromDate9 As Date = CDate(dtp_FromDate.Text)
        ' Both dates are turned into yyyy-MM-dd text, where string order matches date order. For
        ' example, "2023-11-30" > "2023-12-01" is False. An inverted range resets both pickers to
        ' the default month.
        If (_FromDate9.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd")) Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDatagrid()
            Exit Sub
        End If
        PopulateDatagrid()
    End Sub


    Private Sub dtpToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_ToDate.CloseUp
        Dim _FromDate9 As Date = CDate(dtp_FromDate.Text)
        If (_FromDate9.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd")) Then
            MessageBox.Show("ToDate should Be greater than FromDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDatagrid()
            Exit Sub
        End If
        PopulateDatagrid()
    End Sub

    Private Sub PopulateDatagrid()
        Dim dvExtraHourShift As New DataView
        objError = New ErrorObj
        FilterExpression = GenerateFilterExpression()
        ExtraHourShiftManagement.GetExtraHourShiftDetailsWithFilterExperession(dvExtraHourShift, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Adds a text column that holds the compensation date shown in the grid.
            dvExtraHourShift.Table.Columns.Add("CompensateDate")

            Dim index As Integer
            ' index starts at zero. Each uncompensated row gets an empty string, and each
            ' compensated row gets CompensatedDate written as day, abbreviated month and
            ' four-digit year, so CompensatedDate is only read when IsCompensated is true.
            While dvExtraHourShift.Count <> index
                If (CBool(dvExtraHourShift.Item(index)("IsCompensated")) = True) Then
                    dvExtraHourShift.Item(index)("CompensateDate") = CDate(dvExtraHourShift.Item(index)("CompensatedDate")).ToString("dd-MMM-yyyy")
                Else
                    dvExtraHourShift.Item(index)("CompensateDate") = ""
                End If
                index = index + 1
            End While
            Dg_Extrahourshift.DataSource = dvExtraHourShift
            lbl_TotalRecords.Text = "Total Records :  " & dvExtraHourShift.Count
            ' With no rows there is nothing to edit or delete, so both buttons are turned off
            ' whatever the permission.
            If dvExtraHourShift.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("Edit Extra Hour Shifts") Then
                    btn_Edit.Enabled = True
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub
    Public Function GenerateFilterExpression() As String
        ' Cleared first, because DateWiseFiltering appends to this field rather than starting a
        ' new string.
        FilterExpression = ""
        DateWiseFiltering()
        If Not Trim(txt_EmployeeName.Text) = "" Then
            ' Each text filter is an exact, trimmed match. Single quotes are doubled so the value
            ' stays inside the literal: a code E'01 becomes EmployeeCode ='E''01'.
            FilterExpression = FilterExpression + " EmployeeName='" & Trim(txt_EmployeeName.Text).Replace("'", "''") & "' and "
        End If
        If Not Trim(txt_EmployeeCode.Text) = "" Then
            FilterExpression = FilterExpression + " EmployeeCode ='" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
        End If
        If Not Trim(txt_onBehalfEmployeeCode.Text) = "" Then
            FilterExpression = FilterExpression + " OnBehalfEmployeeCode='" & Trim(txt_onBehalfEmployeeCode.Text).Replace("'", "''") & "' and "
        End If
        If Not Trim(txt_onBehalfEmployeeName.Text) = "" Then
            FilterExpression = FilterExpression + " OnBehalfEmployeeName ='" & Trim(txt_onBehalfEmployeeName.Text).Replace("'", "''") & "' and "
        End If
        ' Every earlier clause ends with "and", so this always-present condition closes the
        ' expression. With all text boxes empty, the result is just the two date bounds plus
        ' ExtraHourShiftId >0.
        FilterExpression = FilterExpression + " ExtraHourShiftId >0 "
        Return FilterExpression
    End Function


    ''' <summary>
    ''' Dates are wrapped in # marks, the date literal syntax of DataView filter expressions. Both
    ''' bounds are inclusive on MultiShiftdate.
    ''' </summary>
    Private Sub DateWiseFiltering()
        FilterExpression = FilterExpression + " MultiShiftdate >= #" + dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression + " MultiShiftdate <= #" + dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# and "
    End Sub
    Private Sub loadDefaults()
        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""
        txt_onBehalfEmployeeCode.Text = ""
        txt_onBehalfEmployeeName.Text = ""
    End Sub

End Class
