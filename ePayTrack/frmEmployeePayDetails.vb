' Shows and saves one employee's pay details (bank account, bank name, ESIC, PAN, payment type,
' PF) and lists that employee's salary structures in a grid. The caller fills
' objEmployeePayDetails before the form loads. Load then binds the bank list, fetches the stored
' pay details into that same object, copies them into the controls and fills the grid. The update
' button copies the controls back and either adds or updates the record. The grid's add, edit and
' delete actions open frmEmployeeSalaryStructure as a dialog or call the library, then reload the
' grid.
Imports ModuleEmployee = eTimeTrackLiteLibrary.Data.Master.EmployeePayDetails
Imports ModuleSalaryStructure = eTimeTrackLiteLibrary.Data.Master.SalaryStructure

Public Class frmEmployeePayDetails

    ''' <summary>
    ''' Shared by every method here. PopulateDatagrid reads EmployeeId from it, and the lookup in
    ''' LoadDetails receives it, so the caller must set the employee before showing the form.
    ''' </summary>
    Public objEmployeePayDetails As New ModuleEmployee
    ''' <summary>
    ''' Holds the outcome of the latest library call, and a non-empty Message means that call
    ''' failed. Most methods replace it first, but PopulateDatagrid reuses whichever instance is
    ''' current.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

    ''' <summary>
    ''' Set only after a successful save, so the opening form can tell whether anything changed.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private Sub frmEmployeePayDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the designer-defined columns are shown, which keeps the "Id" column that the edit
        ' and delete handlers read by name.
        dg_EmployeeSalary.AutoGenerateColumns = False

        ''load the drop down details and datagrid details
        loadBankName()
        LoadDetails()
    End Sub

    Private Sub LoadDetails()
        ''load the details based on employee id
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeePayDetailsByEmployeeId(objEmployeePayDetails, objError)

        ' On failure the controls are left blank and the grid is not filled.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message,
                            "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ''load the basic infor details
        txt_bankAccountNo.Text = objEmployeePayDetails.BankAccountNumber
        Drp_Bankname.Text = objEmployeePayDetails.BankName
        txt_ESICNumber.Text = objEmployeePayDetails.ESICNumber
        txt_IFSECode.Text = objEmployeePayDetails.ISCECode
        txt_PANCARDNumber.Text = objEmployeePayDetails.PANCardNumber

        ' These strings must match the ones written in btn_Update_Click. Any other value,
        ' including an empty one, falls back to the cash option.
        If objEmployeePayDetails.PaymentType = "Bank Transfer" Then
            rbtn_bankTransfer.Checked = True
        ElseIf objEmployeePayDetails.PaymentType = "Cheque/DD" Then
            rbtn_cheque.Checked = True
        Else
            rbtn_cash.Checked = True
        End If

        txt_PFno.Text = objEmployeePayDetails.PFNumber
        drp_PFScheme.Text = objEmployeePayDetails.PFScheme

        PopulateDatagrid()

    End Sub

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        'update the object
        objEmployeePayDetails.BankAccountNumber = txt_bankAccountNo.Text
        objEmployeePayDetails.BankName = Drp_Bankname.Text
        objEmployeePayDetails.ESICNumber = txt_ESICNumber.Text
        objEmployeePayDetails.ISCECode = txt_IFSECode.Text
        objEmployeePayDetails.PANCardNumber = txt_PANCARDNumber.Text
        If rbtn_bankTransfer.Checked = True Then
            objEmployeePayDetails.PaymentType = "Bank Transfer"
        ElseIf rbtn_cheque.Checked = True Then
            objEmployeePayDetails.PaymentType = "Cheque/DD"
        Else
            objEmployeePayDetails.PaymentType = "Cash"
        End If

        objEmployeePayDetails.PFNumber = txt_PFno.Text
        objEmployeePayDetails.PFScheme = drp_PFScheme.Text
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' A zero id means no pay record exists yet. For example, an employee without saved details
        ' loads with id 0, so the first save adds a record and later saves update it.
        If objEmployeePayDetails.EmployeePayDetailId <> 0 Then
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.UpdateEmployeePayDetailsByEmployeeId(objEmployeePayDetails, objError)
        Else
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.AddEmployeePayDetails(objEmployeePayDetails, objError)
        End If

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message,
                            "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Reached only when the add or update reported no error.
        IsDirty = True
        MessageBox.Show("Employee Pay Details Updated Successfully",
                        "Success",
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click

        'to add detailsfor the salary structure, call the Salary Structure Form
        Dim SalaryStructureForm As New frmEmployeeSalaryStructure

        ' An id of 0 tells the salary structure dialog to create a new entry for this employee.
        SalaryStructureForm.objSalaryStructure.SalaryStructureId = 0
        SalaryStructureForm.objSalaryStructure.EmployeeId = objEmployeePayDetails.EmployeeId
        SalaryStructureForm.lbl_EmployeeName.Text = lbl_EmployeeName.Text

        SalaryStructureForm.ShowDialog()
        ' The grid is reloaded and a row reselected only when the dialog reports that it saved
        ' something.
        If SalaryStructureForm.IsDirty Then
            PopulateDatagrid()

            ''select the row
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(dg_EmployeeSalary, Main.LastAddedId)
            dg_EmployeeSalary.Select()
        End If
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

        'to edit details for the salary structure, call the Salary Structure Form
        Dim SalaryStructureForm As New frmEmployeeSalaryStructure

        ' Reads the first selected row, so at least one full row must be selected.
        ' PopulateDatagrid disables this item when the grid is empty.
        SalaryStructureForm.objSalaryStructure.SalaryStructureId = CInt(dg_EmployeeSalary.SelectedRows(0).Cells("Id").Value)
        SalaryStructureForm.objSalaryStructure.EmployeeId = objEmployeePayDetails.EmployeeId
        SalaryStructureForm.lbl_EmployeeName.Text = lbl_EmployeeName.Text

        SalaryStructureForm.ShowDialog()
        If SalaryStructureForm.IsDirty Then
            PopulateDatagrid()

            ''select the row
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(dg_EmployeeSalary, Main.LastAddedId)
            dg_EmployeeSalary.Select()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        'delete function
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Nothing happens unless the user confirms with Yes.
        If MessageBox.Show("Are you sure you want to delete?", "Salary Structure", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim SalaryStructureId As Integer
            ' Finds the row through the first selected cell rather than SelectedRows, so a single
            ' selected cell is enough to identify the structure.
            SalaryStructureId = CInt(dg_EmployeeSalary.Rows(CInt(dg_EmployeeSalary.SelectedCells(0).RowIndex)).Cells("Id").Value)
            eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.DeleteSalaryStructure(SalaryStructureId, objError)

            If objError.Message <> "" Then
                MessageBox.Show(objError.Message,
                                "Error",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub        'return back

            Else
                MessageBox.Show("Salary Structure Deleted Successfully. ",
                                "Success",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading after the delete also disables edit and delete if the last structure
                ' was removed.
                PopulateDatagrid()

            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim dvSalaryStructure As New DataView
        ' The library fills the passed DataView with this employee's salary structures.
        eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetSalaryStructureListByEmployeeId(dvSalaryStructure, objEmployeePayDetails.EmployeeId, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message,
                            "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            dg_EmployeeSalary.DataSource = dvSalaryStructure
            ' An empty list disables edit and delete, so those handlers are not run with no row to
            ' index.
            If dvSalaryStructure.Count = 0 Then
                EditToolStripMenuItem.Enabled = False
                DeleteToolStripMenuItem.Enabled = False
            Else
                EditToolStripMenuItem.Enabled = True
                DeleteToolStripMenuItem.Enabled = True
            End If
        End If
    End Sub
    Private Sub loadBankName()
        ''call function to load all bank names
        Dim ObjArrayList As New ArrayList
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetBankNameList(ObjArrayList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message,
                            "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' The ArrayList of bank names is bound directly, and each item is shown using its text
            ' form.
            Drp_Bankname.DataSource = ObjArrayList
        End If
    End Sub

End Class
