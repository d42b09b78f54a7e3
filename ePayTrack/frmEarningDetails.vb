''' <summary>
''' Edits one earning entry, either on a payslip or on a salary structure, as chosen by
''' IsPayslipRecord, which the caller sets along with objEarningDetails before showing the form. On
''' load the earning-type list is filled first. If SalaryStructureEarningId is set, the stored
''' record is fetched and the button becomes Update. Saving copies the inputs back into
''' objEarningDetails and calls the matching add or update routine. On success it sets IsDirty and
''' LastAddedId so the caller can refresh, then closes.
''' </summary>
Public Class frmEarningDetails
    Public objEarningDetails As New eTimeTrackLiteLibrary.Data.Master.EarningDetails
    Public IsDirty As Boolean = False
    Public IsPayslipRecord As Boolean = False

    Private Sub frmEarningDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before LoadDetails so the list already holds its items when LoadDetails sets
        ' drp_EarningType.Text.
        LoadEarningType()
        ' A set id means an existing record, so the form switches to update mode; with no id it
        ' stays in add mode and shows blank inputs.
        If objEarningDetails.SalaryStructureEarningId <> Nothing Then
            btn_save.Text = "Update"
            LoadDetails()
        End If
    End Sub

    Private Sub LoadDetails()
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' The id already in objEarningDetails selects the record, and the same object receives the
        ' loaded values.
        If IsPayslipRecord = True Then
            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipEarningDetailsById(objEarningDetails, objErr)
        Else
            eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetSalaryEarningDetailsById(objEarningDetails, objErr)
        End If
        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' With the save button disabled, a record that failed to load cannot be saved from
            ' this form.
            btn_save.Enabled = False
            Exit Sub
        End If
        ' Converting to Double and back puts the amount in numeric text form, so 12.50 shows as
        ' 12.5.
        txt_amount.Text = CStr(CDbl(objEarningDetails.Amount))
        drp_EarningType.Text = objEarningDetails.EarningType
        txt_Remarks.Text = objEarningDetails.Remarks
        ' The stored flag is text; "-1" and "0", as written by the save handler, convert to True
        ' and False.
        Chk_IsTaxable.Checked = CBool(objEarningDetails.IsTaxable)
    End Sub
    Private Sub LoadEarningType()
        Dim salarytype As New ArrayList
        Dim objerr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetEarningType(salarytype, objerr)
        If objerr.Message <> "" Then
            MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' If the lookup fails, the list stays empty and the user can still type or save with no
        ' type chosen.
        drp_EarningType.DataSource = salarytype
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim objerr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objEarningDetails.Amount = Trim(txt_amount.Text)
        objEarningDetails.Remarks = Trim(txt_Remarks.Text)
        objEarningDetails.EarningType = drp_EarningType.Text
        ' CInt of a Boolean gives -1 for True, so a checked box is stored as "-1" and an unchecked
        ' one as "0".
        objEarningDetails.IsTaxable = CStr(CInt(Chk_IsTaxable.Checked))
        If IsPayslipRecord = True Then
            ' Payslip records also use SalaryStructureEarningId to choose between add and update.
            If objEarningDetails.SalaryStructureEarningId = Nothing Then
                eTimeTrackLiteLibrary.Manage.PayslipManagement.AddPaySlipEarning(objEarningDetails, objerr)
                If objerr.Message <> "" Then
                    MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    MessageBox.Show("Payslip Earning Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The payslip branches report PaySlipEarningId, while the salary branches
                    ' report SalaryStructureEarningId.
                    LastAddedId = objEarningDetails.PaySlipEarningId
                    IsDirty = True
                    Me.Close()
                End If
            Else
                eTimeTrackLiteLibrary.Manage.PayslipManagement.UpdatePaySlipEarnings(objEarningDetails, objerr)
                If objerr.Message <> "" Then
                    MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    MessageBox.Show("Payslip Earning updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsDirty = True
                    LastAddedId = objEarningDetails.PaySlipEarningId
                    Me.Close()
                End If
            End If
        Else
            If objEarningDetails.SalaryStructureEarningId = Nothing Then
                eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.AddSalaryEarning(objEarningDetails, objerr)
                If objerr.Message <> "" Then
                    MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    MessageBox.Show("Salary Earning Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LastAddedId = objEarningDetails.SalaryStructureEarningId
                    IsDirty = True
                    Me.Close()

                End If
            Else
                eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.UpdateSalaryEarnings(objEarningDetails, objerr)
                If objerr.Message <> "" Then
                    MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    MessageBox.Show("Salary Earning updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsDirty = True
                    LastAddedId = objEarningDetails.SalaryStructureEarningId
                    Me.Close()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing here leaves IsDirty False, so the caller knows nothing was saved.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
