' Edits one earning line, either on a payslip or on a salary structure, chosen by IsPayslipRecord.
' The caller fills objEarningDetails and sets IsPayslipRecord before showing the form. On load the
' earning-type list is bound first, then an existing record is fetched when its id is set. Save
' copies the fields back, then adds or updates through the matching management class. On success
' it sets IsDirty and LastAddedId, then closes.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

Public Class frmEarningDetails
    ''' <summary>
    ''' Shared with the caller: the ids it carries pick add or update mode, and it holds the saved
    ''' values afterwards.
    ''' </summary>
    Public objEarningDetails As New EarningDetails
    ''' <summary>
    ''' Set True only after a successful add or update, so whoever opened the form can tell whether
    ''' anything was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    Public IsPayslipRecord As Boolean = False
    Private Sub frmEarningDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The type list must be bound before LoadDetails sets drp_EarningType.Text, so the stored
        ' type can match an entry in the list.
        LoadEarningType()

        ' For an integer id, comparing to Nothing is comparing to 0. So id 0 keeps add mode, and
        ' id 5 loads record 5 and relabels the button.
        If (objEarningDetails.SalaryStructureEarningId <> Nothing) Then
            btn_save.Text = "Update"
            LoadDetails()
        End If
    End Sub

    Private Sub LoadDetails()
        Dim objError As New ErrorObj
        If IsPayslipRecord = True Then
            eTimeTrackLiteLibrary.Manage.PayslipManagement.GetPaySlipEarningDetailsById(objEarningDetails, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Disabling save after a failed fetch stops the empty form from being submitted as
                ' an update of that id.
                btn_save.Enabled = False
                Exit Sub
            End If

            ' CDbl normalises the stored amount before it is shown as text.
            txt_amount.Text = CDbl(objEarningDetails.Amount)
            drp_EarningType.Text = objEarningDetails.EarningType
            txt_Remarks.Text = objEarningDetails.Remarks

        Else
            SalaryStructureManagement.GetSalaryEarningDetailsById(objEarningDetails, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_save.Enabled = False
                Exit Sub
            End If

            txt_amount.Text = CDbl(objEarningDetails.Amount)
            drp_EarningType.Text = objEarningDetails.EarningType
            txt_Remarks.Text = objEarningDetails.Remarks
        End If
    End Sub

    Private Sub LoadEarningType()
        Dim lstEarningType As New ArrayList
        Dim objError As New ErrorObj

        ' Errors come back in objError.Message rather than as exceptions, and an empty message
        ' means success.
        SalaryStructureManagement.GetEarningType(lstEarningType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EarningType.DataSource = lstEarningType
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim ObjError As New ErrorObj

        ' The trimmed text is assigned directly, with no numeric check here.
        objEarningDetails.Amount = Trim(txt_amount.Text)
        objEarningDetails.Remarks = Trim(txt_Remarks.Text)
        objEarningDetails.EarningType = drp_EarningType.Text
        If IsPayslipRecord = True Then
            ' Even for payslip records, the add-or-update choice depends on
            ' SalaryStructureEarningId, not on PaySlipEarningId.
            If (objEarningDetails.SalaryStructureEarningId = 0) Then
                PayslipManagement.AddPaySlipEarning(objEarningDetails, ObjError)
                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Payslip Earning Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' PaySlipEarningId is read after AddPaySlipEarning returns, so it reflects
                    ' whatever that call left on the object.
                    LastAddedId = objEarningDetails.PaySlipEarningId
                    IsDirty = True
                    Me.Close()
                End If
            Else
                PayslipManagement.UpdatePaySlipEarnings(objEarningDetails, ObjError)
                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Payslip Earning updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsDirty = True
                    LastAddedId = objEarningDetails.PaySlipEarningId
                    Me.Close()
                End If
            End If
        Else
            If (objEarningDetails.SalaryStructureEarningId = 0) Then
                SalaryStructureManagement.AddSalaryEarning(objEarningDetails, ObjError)
                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Salary Earning Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LastAddedId = objEarningDetails.SalaryStructureEarningId
                    IsDirty = True
                    Me.Close()
                End If
            Else
                ' Reached when the id is nonzero, such as a record opened through LoadDetails.
                SalaryStructureManagement.UpdateSalaryEarnings(objEarningDetails, ObjError)
                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Salary Earning updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsDirty = True
                    LastAddedId = objEarningDetails.SalaryStructureEarningId
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Closes without changing IsDirty, so the caller sees False unless an earlier save
        ' succeeded.
        Me.Close()
    End Sub
End Class
