' A Windows form for creating or editing one reimbursement record, held in objReimbursement. On
' load it fills the reason dropdown. If the caller has set a nonzero ReimbursementId, it also
' fetches that record, fills the controls and relabels the add button "Update". On save, the
' button caption decides whether UpdateReimbursement or AddReimbursement is called. Each library
' call reports failure through an ErrorObj whose empty Message means success, and after a
' successful save IsDirty and Main.LastAddedId are set before the form closes.
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data

Public Class frmAddReimbursement
    ''' <summary>
    ''' Public so the opener can preset ReimbursementId before showing the form; zero means add
    ''' mode.
    ''' </summary>
    Public objReimbursement As New eTimeTrackLiteLibrary.Data.Master.Reimbursement
    ''' <summary>
    ''' Stays False when the form closes without a successful save, letting the caller skip
    ''' refreshing.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmAddReimbursement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadReimbrasmentReason()
        ' Reasons are bound first, so LoadDetails can select the stored reason among the loaded
        ' items.
        If (objReimbursement.ReimbursementId <> 0) Then
            LoadDetails()
            btn_add.Text = "Update"
        End If

    End Sub
    Private Sub btn_selectemployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_selectemployee.Click
        Dim objEmployeeList As New frmEmployeesList()
        objEmployeeList.Owner = Me
        objEmployeeList.ShowDialog()
        ' A blank code after the dialog closes is treated as no selection, leaving the current
        ' employee unchanged.
        If Trim(objEmployeeList.objemployyee.EmployeeCode) <> "" Then
            ' Shows code and name joined by a colon, e.g. E01 and Ann give "E01:Ann", while the
            ' hidden label keeps the id that saving reads.
            txt_Employee.Text() = objEmployeeList.objemployyee.EmployeeCode + ":" + objEmployeeList.objemployyee.EmployeeName
            lbl_EmployeeId.Text() = objEmployeeList.objemployyee.EmployeeId
        End If
    End Sub
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click

        Dim objerrObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' With the employee box empty, EmployeeId keeps whatever value the object already held.
        If txt_Employee.Text <> "" Then
            objReimbursement.EmployeeId = lbl_EmployeeId.Text
        End If
        objReimbursement.IsApproved = chk_IsApproved.Checked
        objReimbursement.ReimbursementAmount = txt_ReimbursementAmount.Text
        ' The date is sent as text: four-digit year, two-digit month and two-digit day, separated
        ' by dashes.
        objReimbursement.ReimbursementDate = dtp_ReimbursementDate.Value.ToString("yyyy-MM-dd")
        objReimbursement.ReimbursementReason = drp_reimbrasmentReason.Text
        objReimbursement.Remarks = txt_Remarks.Text

        ' The mode is chosen from the caption set during Load, not from ReimbursementId.
        If btn_add.Text = "Update" Then
            ReimbursementManagement.UpdateReimbursement(objReimbursement, objerrObj)
            If objerrObj.Message = "" Then
                MessageBox.Show("Reimbursement Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objReimbursement.ReimbursementId
                Me.Close()
            Else
                MessageBox.Show(objerrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ReimbursementManagement.AddReimbursement(objReimbursement, objerrObj)
            If objerrObj.Message = "" Then
                MessageBox.Show("Reimbursement added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objReimbursement.ReimbursementId
                Me.Close()
            Else
                MessageBox.Show(objerrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    Private Sub LoadDetails()
        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Fills objReimbursement in place, looked up by its ReimbursementId; on error the controls
        ' keep their defaults, yet Load still switches the button to "Update".
        ReimbursementManagement.GetReimbursementDetailsById(objReimbursement, objErrorObj)
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        lbl_EmployeeId.Text = objReimbursement.EmployeeId
        txt_Employee.Text = objReimbursement.Employee
        txt_ReimbursementAmount.Text = objReimbursement.ReimbursementAmount
        ' CDate turns the stored date text back into a value for the picker.
        dtp_ReimbursementDate.Value = CDate(objReimbursement.ReimbursementDate)
        drp_reimbrasmentReason.Text = objReimbursement.ReimbursementReason
        txt_Remarks.Text = objReimbursement.Remarks
        chk_IsApproved.Checked = objReimbursement.IsApproved

    End Sub
    Private Sub LoadReimbrasmentReason()

        Dim ArrlstReimbursementReason As New ArrayList
        Dim errorObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.ReimbursementManagement.GetReimbursementReasonList(ArrlstReimbursementReason, errorObj)
        If errorObj.Message <> "" Then
            MessageBox.Show(errorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Binding makes the dropdown offer exactly the reasons returned by the library.
        drp_reimbrasmentReason.DataSource = ArrlstReimbursementReason

    End Sub
    ''' <summary>
    ''' Closes without saving, so IsDirty remains False.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clo0se.Click
        Me.Close()
    End Sub
    
End Class
