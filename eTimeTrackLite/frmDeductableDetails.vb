''' <summary>
''' Lets the user add or edit one deduction entry, on either a payslip or a salary structure,
''' depending on IsPayslipRecord. The caller fills objDeductableDetails and sets IsPayslipRecord
''' before the form loads. On load the deduction-type list is filled, and when the record's id is
''' nonzero the stored record is fetched into the fields and the save button reads Update. Saving
''' copies the fields back into the same object and calls the matching add or update routine. On
''' success it sets IsDirty and LastAddedId and closes the form.
''' </summary>
Public Class frmDeductableDetails

    ''' <summary>
    ''' The id on this object chooses between add and update: zero means a new record, and anything
    ''' else loads and updates an existing one.
    ''' </summary>
    Public objDeductableDetails As New eTimeTrackLiteLibrary.Data.Master.DeductableDetails

    ''' <summary>
    ''' Set True only after a successful add or update and never reset here, so after closing it
    ''' tells whether anything was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Both Load and Save branch on this flag to choose the payslip or salary-structure routines,
    ''' so it must be set before the form is shown.
    ''' </summary>
    Public IsPayslipRecord As Boolean = False

    Private Sub frmDeductableDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Types are bound before LoadDetails runs, so the stored deduction type is set against an
        ' already filled list.
        LoadDeductionType()
        If objDeductableDetails.SalaryStructureDeductionId <> 0 Then
            btn_save.Text = "Update"
            LoadDetails()
        End If

    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' The fields are copied into the shared object before branching, so all four save paths
        ' send the same values.
        objDeductableDetails.Amount = Trim(txt_Amount.Text)
        objDeductableDetails.Remarks = Trim(txt_remarks.Text)
        objDeductableDetails.DeductionType = drp_DeductionType.Text

        If IsPayslipRecord = True Then
            'Payslip Deduction Record
            If objDeductableDetails.SalaryStructureDeductionId = 0 Then

                eTimeTrackLiteLibrary.Manage.PayslipManagement.AddPaySlipDeductable(objDeductableDetails, objError)
                ' The error object is the only failure signal here, and an empty Message is
                ' treated as success.
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                Else
                    MessageBox.Show("Payslip Deduction Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The id is read from the object after the add call, so it reflects whatever
                    ' id the add routine left on it.
                    LastAddedId = objDeductableDetails.SalaryStructureDeductionId
                    IsDirty = True
                    Me.Close()
                End If
            Else
                eTimeTrackLiteLibrary.Manage.PayslipManagement.UpdatePaySlipDeductable(objDeductableDetails, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                Else
                    MessageBox.Show("Payslip Deduction updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsDirty = True
                    LastAddedId = objDeductableDetails.SalaryStructureDeductionId
                    Me.Close()
                End If
            End If
        Else
            'Salary Structure Deduction Record
            If objDeductableDetails.SalaryStructureDeductionId = 0 Then

                ' The salary-structure path mirrors the payslip path, with the same error handling
                ' and closing steps.
                eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.AddSalaryDeductable(objDeductableDetails, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                Else
                    MessageBox.Show("Salary Deduction Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LastAddedId = objDeductableDetails.SalaryStructureDeductionId
                    IsDirty = True
                    Me.Close()
                End If
            Else
                eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.UpdateSalaryDeductable(objDeductableDetails, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                Else
                    MessageBox.Show("Salary Deduction updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsDirty = True
                    LastAddedId = objDeductableDetails.SalaryStructureDeductionId
                    Me.Close()
                End If
            End If
        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub LoadDetails()
        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        If IsPayslipRecord = True Then 'Payslip Record
            ' The lookup fills objDeductableDetails in place, keyed by the id it already holds.
            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPayslipDeductableDetailsById(objDeductableDetails, ObjError)
        Else 'Salary Structure Record
            eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetSalaryDeductableDetailsById(objDeductableDetails, ObjError)
        End If
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Disabling save after a failed load keeps the unfilled fields from being written over
            ' the existing record.
            btn_save.Enabled = False
            Exit Sub
        End If
        ' Converting through CDbl normalises the amount text; for example, a stored 150.50 is
        ' shown as 150.5.
        txt_Amount.Text = CStr(CDbl(objDeductableDetails.Amount))
        drp_DeductionType.Text = objDeductableDetails.DeductionType
        txt_remarks.Text = objDeductableDetails.Remarks
    End Sub

    Private Sub LoadDeductionType()
        Dim all As New ArrayList()
        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' Deduction types come from the salary-structure routine for payslip records as well.
        eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetDeductionType(all, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure the list stays unbound, and the form remains open without any choices in
            ' the type list.
            Exit Sub

        Else
            drp_DeductionType.DataSource = all
        End If
    End Sub
End Class
