' Lists reimbursement records in a grid and lets the user filter, add, edit and delete them. On
' load it fills the company and department pickers and applies defaults (every department
' selected, company "All"). After that, PopulateDatagrid turns the filter controls into a DataView
' filter string and asks ReimbursementManagement for matching rows. Add and Edit open
' frmAddReimbursement modally; if it reports changes, the grid is reloaded and the row matching
' LastAddedId is selected. InitialgridCallFlag keeps the grid from loading before the pickers and
' defaults are ready.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmReimbrusement
    Dim objdataview As New DataView
    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has set the defaults, so any earlier call to PopulateDatagrid does
    ''' nothing.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False


    Private Sub frmReimbrusement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the columns defined on the grid are shown, not one per DataView column.
        Dg_Reimbursement.AutoGenerateColumns = False

        ' The pickers must be bound before loadDefaults, which selects their items.
        Call LoadCompany()
        Call LoadDepartment()
        loadDefaults()

        ' Set after the defaults, so the first grid load uses the default filter.
        InitialgridCallFlag = True

        Call PopulateDatagrid()
    End Sub
    Private Sub PopulateDatagrid()
        ' A fresh ErrorObj keeps an earlier message from being read as a failure of this call.
        objError = New ErrorObj
        If (InitialgridCallFlag) Then

            FilterExpression = GenerateFilterExpression()

            ' The rows are read back from objdataview. The login user's CompanyIdList is passed
            ' along with the filter string.
            Call ReimbursementManagement.GetReimbursementList(objdataview, FilterExpression, objLoginUser.CompanyIdList, objError)
            ' On error the previous binding and button states are left unchanged.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                Dg_Reimbursement.DataSource = objdataview
                lbl_TotalRecords.Text = "Total Records :  " & CStr(objdataview.Count)

                '--- Enable And Disable Button Add , Edit , Delete As Per data -------'

                If (objdataview.Count = 0) Then
                    ' Edit and Delete read SelectedRows(0), so they are disabled when there are no
                    ' rows.
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                Else
                    btn_Edit.Enabled = True
                    btn_Delete.Enabled = True
                End If
               
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each clause ends in "and", and the closing "EmployeeId &gt;0" absorbs the last one. For
    ''' example, code A1 (not exact), departments 2 and 5, and company 3 give " EmployeeCode Like
    ''' '%A1%' and  DepartmentId In(2,5) and  CompanyId=3 and   EmployeeId &gt;0 ".
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        FilterExpression = ""

        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                ' Single quotes are doubled so they stay inside the string literal. This partial
                ' match uses the untrimmed text, while the exact match below trims it.
                FilterExpression = FilterExpression + " EmployeeCode Like '%" + txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression + " EmployeeCode = '" + Trim(txt_EmployeeCode.Text).Replace("'", "''") + "' and "
            End If
        End If

        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression + " EmployeeName Like '%" + txt_EmployeeName.Text.Replace("'", "''") + "%' and "
        End If

        ' -------------------------------------- Department Filter --------------------------------------------- '

        If lst_Department.SelectedItems.Count <> 0 Then
            Dim strDepartmentsList = ""
            Dim intI As Integer = 0
            While intI < lst_Department.SelectedItems.Count
                strDepartmentsList = strDepartmentsList & "" & CType(lst_Department.SelectedItems(intI), RecordList).Id & ","
                intI = intI + 1
            End While
            ' Removes the trailing comma; the list has at least one id because Count is not zero
            ' here.
            strDepartmentsList = strDepartmentsList.Substring(0, strDepartmentsList.Length - 1)

            FilterExpression = FilterExpression + " DepartmentId In(" + strDepartmentsList + ") and "
        End If

        ' -------------------------------------- Company Filter --------------------------------------------- '

        If drp_Company.SelectedValue <> 0 Then
            ' Id 0 is the "All" entry added in LoadCompany, so it adds no company clause.
            FilterExpression = FilterExpression + " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        FilterExpression += "  EmployeeId >0 "

        Return FilterExpression

    End Function
#Region " Drop down and Combo Box "


    Private Sub LoadCompany()
        objError = New ErrorObj

        Dim objCompanyNameList As New ArrayList
        Dim objRecordList As New RecordList

        ' The "All" entry with Id 0 goes in first, so it heads the list and loadDefaults can
        ' select it by value 0.
        objRecordList.Id = 0
        objRecordList.Name = "All"


        objCompanyNameList.Add(objRecordList)
        Call CompanyManagement.GetCompanyNamesList(objCompanyNameList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            ' Always true, because the "All" entry was added before the call.
            If objCompanyNameList.Count > 0 Then
                drp_Company.DataSource = objCompanyNameList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub LoadDepartment()
        objError = New ErrorObj

        Dim objDepartmentList As New ArrayList
        Call DepartmentManagement.GetDepartmentNamesList(objDepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            ' If no departments come back the list stays unbound, nothing can be selected, and no
            ' department clause is built.
            If objDepartmentList.Count > 0 Then

                lst_Department.DataSource = objDepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If

    End Sub
#End Region

#Region " Common "

    Public Sub loadDefaults()

        Dim intCtr As Integer = 0
        ' Selecting every department puts all listed ids in the In clause, so rows whose
        ' DepartmentId is not in the list are still left out.
        While intCtr < lst_Department.Items.Count
            lst_Department.SetSelected(intCtr, True)
            intCtr = intCtr + 1
        End While
        drp_Company.SelectedValue = 0

        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub

#End Region
#Region " Button Events "
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim frmAdd As New frmAddReimbursement
        Dim objReimbursement As New Reimbursement
        ' Id 0 tells the add form to create a new record rather than load one.
        objReimbursement.ReimbursementId = 0
        frmAdd.objReimbursement = objReimbursement
        frmAdd.ShowDialog()
       
        If frmAdd.IsDirty = True Then
            Call PopulateDatagrid()
            ' Reselects the row whose id matches LastAddedId and scrolls it into view below.
            Call CommonFunctions.SelectItemRowInDatagrid(Dg_Reimbursement, LastAddedId)
            If Dg_Reimbursement.SelectedRows.Count > 0 Then
                Dg_Reimbursement.FirstDisplayedScrollingRowIndex = Dg_Reimbursement.SelectedRows(0).Index
            End If
        End If
    End Sub
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim frmAdd As New frmAddReimbursement
        Dim objReimbursement As New Reimbursement
        ' Needs a selected row; the button is disabled when the grid is empty.
        objReimbursement.ReimbursementId = Dg_Reimbursement.SelectedRows(0).Cells("Id").Value
        frmAdd.objReimbursement = objReimbursement


        frmAdd.ShowDialog()


        If frmAdd.IsDirty = True Then
            Call PopulateDatagrid()
            Call CommonFunctions.SelectItemRowInDatagrid(Dg_Reimbursement, LastAddedId)
            If Dg_Reimbursement.SelectedRows.Count > 0 Then
                Dg_Reimbursement.FirstDisplayedScrollingRowIndex = Dg_Reimbursement.SelectedRows(0).Index
            End If
        End If
    End Sub
    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Reimbursement", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Reads the Id cell of the first selected row, so only one record is deleted per
            ' click.
            Dim ReimbursementId As Integer = Dg_Reimbursement.SelectedRows(0).Cells("Id").Value
            ReimbursementManagement.DeleteReimbursement(ReimbursementId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                MessageBox.Show("Reimbursement Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is reloaded without reselecting a row.
                Call PopulateDatagrid()
            End If
        End If
    End Sub

   
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Defaults are restored before reloading, so the grid shows the default filter again.
        loadDefaults()
        Call PopulateDatagrid()

    End Sub
#End Region
End Class
