' A dialog that adds a new loan repayment or edits an existing one. The form reads
' objLoanRepayment when it loads: a nonzero LoanRepaymentId makes it fetch the stored record, fill
' the controls and relabel the save button "Update". On save, that caption picks the update or add
' call. Errors come back through ErrorObj.Message, where an empty message means success. IsDirty
' is set only after a successful save.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmAddLoanRepayment
    ''' <summary>
    ''' Stays False unless an add or update succeeds, so it shows whether any change was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    Public objLoanRepayment As New eTimeTrackLiteLibrary.Data.Master.LoanRepayment

    Private Sub frmAddLoanRepayment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CommonFunctions.LoadMonthsDropDown(drp_Month)
        Call CommonFunctions.LoadYearsDropDown(drp_year)
        ' The month and year lists are filled first so LoadDetails can select saved values in
        ' them; an id of zero means a new record.
        If Not objLoanRepayment.LoanRepaymentId = 0 Then
            LoadDetails()
            btn_addRepayment.Text = "Update"
        End If
    End Sub

    Private Sub LoadDetails()
        Dim objErr As New ErrorObj
        Call Manage.LoanRepaymentManagement.GetLoanRepaymentDetailsById(objLoanRepayment, objErr)
        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Guards against a lookup that returned no record, leaving the controls at their
            ' defaults.
            If Not objLoanRepayment.LoanRepaymentId = 0 Then
                txt_TotalAmount.Text = objLoanRepayment.TotalAmount
                txt_RepaymentRemarks.Text = objLoanRepayment.Remarks
                drp_Month.SelectedValue = CInt(objLoanRepayment.RepaymentMonth)
                drp_year.SelectedValue = CInt(objLoanRepayment.RepaymentYear)
                Chk_AutoDeduct.Checked = objLoanRepayment.IsAutoDeduct
            End If
        End If
    End Sub

    Private Sub btn_addRepayment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_addRepayment.Click

        Dim objErr As New ErrorObj
        ' Rejects empty or non-numeric text before it is assigned to TotalAmount through implicit
        ' conversion.
        If Not IsNumeric(txt_TotalAmount.Text) Then
            MessageBox.Show("Please enter a valid amount.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objLoanRepayment.TotalAmount = txt_TotalAmount.Text
        objLoanRepayment.IsAutoDeduct = Chk_AutoDeduct.Checked
        objLoanRepayment.Remarks = txt_RepaymentRemarks.Text
        objLoanRepayment.RepaymentMonth = drp_Month.SelectedValue
        objLoanRepayment.RepaymentYear = drp_year.SelectedValue
        ' The caption set during Load is the only thing that decides between update and add.
        If btn_addRepayment.Text = "Update" Then
            Call Manage.LoanRepaymentManagement.UpdateLoanRepayment(objLoanRepayment, objErr)
            If objErr.Message = "" Then
                MessageBox.Show("Loan Repayment Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            Else
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Call Manage.LoanRepaymentManagement.AddLoanRepayment(objLoanRepayment, objErr)
            If objErr.Message = "" Then
                MessageBox.Show("Loan Repayment Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            Else
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving, so IsDirty keeps its current value.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
