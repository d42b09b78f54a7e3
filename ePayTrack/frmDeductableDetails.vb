' Shows a dialog for adding or editing one deduction, either on a payslip or on a salary
' structure. The caller sets objDeductableDetails and IsPayslipRecord before showing the form. On
' load, a non-zero SalaryStructureDeductionId switches the form to edit mode and fills the
' controls from the stored record. Saving copies the controls back into the same object and sends
' it to the matching add or update call. On success it sets IsDirty and LastAddedId so the caller
' can refresh after the dialog closes.
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Collections

Imports eTimeTrackLiteLibrary

Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage


Public Class frmDeductableDetails
    ''' <summary>
    ''' Shared with the caller, which sets the id beforehand and may read the saved values back
    ''' afterwards.
    ''' </summary>
    Public objDeductableDetails As New eTimeTrackLiteLibrary.Data.Master.DeductableDetails
    ''' <summary>
    ''' Becomes True only after a successful add or update, so the caller can tell a save apart from
    ''' a plain close.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Chooses between the payslip calls and the salary-structure calls for both loading and
    ''' saving.
    ''' </summary>
    Public IsPayslipRecord As Boolean = False
    Private Sub frmDeductableDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The deduction types are bound first so that LoadDetails can select the stored type by
        ' setting the dropdown text.
        LoadDeductionType()
        If objDeductableDetails.SalaryStructureDeductionId <> 0 Then
            btn_save.Text = "Update"
            LoadDetails()
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        Dim objErr As New ErrorObj
        ' Every field is written back whether or not it changed, so an update resends the whole
        ' record.
        objDeductableDetails.Amount = Trim(txt_Amount.Text)
        ' CInt on a VB Boolean gives -1 for checked and 0 for unchecked.
        objDeductableDetails.IsTaxable = CInt(Chk_IsTaxable.Checked)
        objDeductableDetails.Remarks = Trim(txt_remarks.Text)
        ' The type is taken as the dropdown's display text, not an index or key.
        objDeductableDetails.DeductionType = drp_DeductionType.Text
        If IsPayslipRecord = True Then
            If objDeductableDetails.SalaryStructureDeductionId = 0 Then
                ' An empty error message means success; any text is shown and the dialog stays
                ' open for correction.
                PayslipManagement.AddPaySlipDeductable(objDeductableDetails, objErr)
                If objErr.Message <> "" Then
                    MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Payslip Deduction Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The id is read after the add call, so it holds whatever id that call left on
                    ' the object.
                    LastAddedId = objDeductableDetails.SalaryStructureDeductionId
                    IsDirty = True
                    Me.Close()
                End If
            Else
                PayslipManagement.UpdatePaySlipDeductable(objDeductableDetails, objErr)
                If objErr.Message <> "" Then
                    MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Payslip Deduction updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsDirty = True
                    LastAddedId = objDeductableDetails.SalaryStructureDeductionId
                    Me.Close()
                End If
            End If
        Else
            If objDeductableDetails.SalaryStructureDeductionId = 0 Then
                SalaryStructureManagement.AddSalaryDeductable(objDeductableDetails, objErr)
                If objErr.Message <> "" Then
                    MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Salary Deduction Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LastAddedId = objDeductableDetails.SalaryStructureDeductionId
                    IsDirty = True
                    Me.Close()
                End If
            Else
                SalaryStructureManagement.UpdateSalaryDeductable(objDeductableDetails, objErr)
                If objErr.Message <> "" Then
                    MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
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
        Dim objErr As New ErrorObj
        If IsPayslipRecord = True Then
            PayslipManagement.GetPayslipDeductableDetailsById(objDeductableDetails, objErr)
        Else
            SalaryStructureManagement.GetSalaryDeductableDetailsById(objDeductableDetails, objErr)
        End If
        ' On a failed load, saving is disabled so the blank controls cannot be written over the
        ' existing record.
        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_save.Enabled = False
            Exit Sub
        End If
        Chk_IsTaxable.Checked = objDeductableDetails.IsTaxable
        ' Going through CDbl formats the amount as a number, so a stored 1500.50 appears as
        ' "1500.5".
        txt_Amount.Text = CDbl(objDeductableDetails.Amount)
        drp_DeductionType.Text = objDeductableDetails.DeductionType
        txt_remarks.Text = objDeductableDetails.Remarks

    End Sub

    Private Sub LoadDeductionType()
        Dim arlDeductionType As New ArrayList
        Dim objErr As New ErrorObj
        ' If this fails, the dropdown stays unbound and LoadDetails sets only its text.
        SalaryStructureManagement.GetDeductionType(arlDeductionType, objErr)
        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_DeductionType.DataSource = arlDeductionType
        End If
    End Sub
End Class
