' Creates or edits one employee loan and manages its repayment schedule. Load picks the mode from
' objLoan.LoanId: a nonzero id fills the fields and the repayment grid, and zero removes the
' repayments tab. The add button copies the fields into objLoan and calls add or update based on
' its own caption. After a successful add, the caption switches to "Update", and IsDirty tells the
' opener that something was saved. The repayment dialogs share objLoan.LoanId, and whenever one
' reports changes the grid is reloaded and the row matching Main.LastAddedId is selected and
' scrolled into view.
Imports eTimeTrackLiteLibrary
Imports System.Windows.Forms
Public Class frmAddLoanDetails
    ''' <summary>
    ''' The caller sets LoanId before showing the form; zero means a new loan and any other value
    ''' loads an existing one.
    ''' </summary>
    Public objLoan As New Data.Master.Loan
    ''' <summary>
    ''' Set to True after each successful add or update so the opener can refresh its own list.
    ''' </summary>
    Public IsDirty As Boolean = False
    Dim objLoanRepayment As New Data.Master.LoanRepayment
    Private Sub frmAddLoanDetails_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Binds the loan type list first, so the type text set later by LoadDetails is applied
        ' against the bound items.
        loadLoanType()
        Dg_LoanRepayment.AutoGenerateColumns = False
        If (objLoan.LoanId <> 0) Then
            LoadDetails()
            LoadLoanRepayments()
            btn_add.Text = "Update"

        Else
            ' Repayments are keyed to objLoan.LoanId, so the tab is removed while the loan has no
            ' id.
            TabPage2.Dispose()
            LinkLabel1.Visible = False

        End If

       
    End Sub

    Private Sub btn_add_Click(sender As System.Object, e As System.EventArgs) Handles btn_add.Click
        Dim err As New Data.Common.ErrorObj
        ' With no employee chosen, EmployeeId keeps whatever value objLoan already held.
        If (txt_Employee.Text <> "") Then
            objLoan.EmployeeId = CInt(lbl_EmployeeId.Text)
        End If
        objLoan.LoanAmount = txt_LoanAmount.Text
        ' The date is kept as yyyy-MM-dd text; LoadDetails turns it back into a date with CDate.
        objLoan.LoanDate = dtp_LoanDate.Value.ToString("yyyy-MM-dd")
        objLoan.LoanType = drp_LoanType.Text
        objLoan.InterestRate = txt_interest.Text
        objLoan.TotalAmount = txt_TotalAmount.Text
        objLoan.Remarks = txt_Remarks.Text
        objLoan.IsSalaryAdvance = chk_IsSalaryAdvance.Checked
        ' The caption is the mode flag; Load sets it for existing loans and a successful add sets
        ' it below.
        If (btn_add.Text = "Update") Then
            Manage.LoanManagement.UpdateLoan(objLoan, err)
            If (err.Message = "") Then
                MessageBox.Show("Loan Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True

            Else
                MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Manage.LoanManagement.AddLoan(objLoan, err)
            If (err.Message = "") Then
                MessageBox.Show("Loan added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Flipping the caption means a second click updates the record instead of adding
                ' it again.
                LinkLabel1.Visible = True
                btn_add.Text = "Update"
                IsDirty = True


            Else
                MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
         End If

    End Sub

    Private Sub LoadDetails()
        Dim err As New Data.Common.ErrorObj

        ' Fills objLoan in place using its LoanId; on error the form fields are left untouched.
        Manage.LoanManagement.GetLoanDetailsById(objLoan, err)
        If (err.Message <> "") Then
            MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        lbl_EmployeeId.Text = objLoan.EmployeeId
        txt_Employee.Text = objLoan.Employee
        txt_LoanAmount.Text = objLoan.LoanAmount
        dtp_LoanDate.Value = CDate(objLoan.LoanDate)
        txt_Remarks.Text = objLoan.Remarks
        drp_LoanType.Text = objLoan.LoanType
        txt_interest.Text = objLoan.InterestRate
        txt_TotalAmount.Text = objLoan.TotalAmount
        ' Setting Checked to True raises CheckedChanged, which replaces the loaded loan type with
        ' "Salary Advance" and locks the dropdown.
        chk_IsSalaryAdvance.Checked = objLoan.IsSalaryAdvance

    End Sub

    Private Sub LoadLoanRepayments()
        Dim err As New Data.Common.ErrorObj
        Dim repaymentlist As New DataView
        Manage.LoanRepaymentManagement.GetLoanRepaymentsByLoanId(objLoan.LoanId, repaymentlist, err)
        If (err.Message <> "") Then
            MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' RepaymentMonth holds a month number, which is shown as a month abbreviation. For
        ' example, 3 becomes the first of March in the current year and then "Mar", in the current
        ' culture's format.
        For i As Integer = 0 To repaymentlist.Count - 1 Step 1
            repaymentlist(i)("RepaymentMonth") = CDate(Now.ToString("yyyy-") & repaymentlist(i)("RepaymentMonth") & "-1").ToString("MMM")
        Next


        Dg_LoanRepayment.DataSource = repaymentlist

        lbl_TotalRecords.Text = "Total Records :  " & repaymentlist.Count

        ' Edit and delete need a selected row, so they are disabled on an empty grid; the
        ' automatic entry link is offered only while there are no repayments.
        If (repaymentlist.Count = 0) Then
            btn_editRepayment.Enabled = False
            btn_deleteRepayment.Enabled = False
            LinkLabel1.Visible = True
        Else
            btn_editRepayment.Enabled = True
            btn_deleteRepayment.Enabled = True
            LinkLabel1.Visible = False
        End If
    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()

    End Sub

    Private Sub btn_addRepayment_Click(sender As System.Object, e As System.EventArgs) Handles btn_addRepayment.Click
        Dim loanrepaymentPopup As New frmAddLoanRepayment

        ' An id of zero tells the repayment dialog to create a new entry for this loan.
        loanrepaymentPopup.objLoanRepayment.LoanRepaymentId = 0
        loanrepaymentPopup.objLoanRepayment.LoanId = Me.objLoan.LoanId
        loanrepaymentPopup.ShowDialog()
        If (loanrepaymentPopup.IsDirty) Then


            LoadLoanRepayments()


            ' Selects the row whose id matches Main.LastAddedId, then scrolls so the selected row
            ' is the first one visible.
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Me.Dg_LoanRepayment, Main.LastAddedId)

            If Me.Dg_LoanRepayment.SelectedRows.Count > 0 Then
                Me.Dg_LoanRepayment.FirstDisplayedScrollingRowIndex = Me.Dg_LoanRepayment.SelectedRows(0).Index

            End If

        End If
    End Sub

    Private Sub btn_editRepayment_Click(sender As System.Object, e As System.EventArgs) Handles btn_editRepayment.Click
        Dim Loanrepaymentpopup As New frmAddLoanRepayment

        ' Reads the Id cell of the first selected row; the button is enabled only when the grid
        ' has rows.
        Loanrepaymentpopup.objLoanRepayment.LoanRepaymentId = CType(Me.Dg_LoanRepayment.SelectedRows.Item(0).Cells("Id").Value, Integer)
        Loanrepaymentpopup.objLoanRepayment.LoanId = Me.objLoan.LoanId
        Loanrepaymentpopup.ShowDialog()
        If (Loanrepaymentpopup.IsDirty) Then


            LoadLoanRepayments()


            ' Reloading rebinds the grid, so the edited row is found again by id rather than by
            ' position.
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Me.Dg_LoanRepayment, Main.LastAddedId)

            If Me.Dg_LoanRepayment.SelectedRows.Count > 0 Then
                Me.Dg_LoanRepayment.FirstDisplayedScrollingRowIndex = Me.Dg_LoanRepayment.SelectedRows(0).Index

            End If

        End If

    End Sub

    Private Sub btn_deleteRepayment_Click(sender As System.Object, e As System.EventArgs) Handles btn_deleteRepayment.Click
        Dim err As New Data.Common.ErrorObj

        ' Nothing is deleted unless the user answers Yes.
        If (MessageBox.Show("Are You Sure You want to perform delete?", "Delete Loan Repayment", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then

            Dim id As Integer = Me.Dg_LoanRepayment.SelectedRows.Item(0).Cells("Id").Value

            Manage.LoanRepaymentManagement.DeleteLoanRepayment(id, err)

            If (err.Message <> "") Then
                MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Loan Repayment Deleted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading also re-enables or disables the edit and delete buttons if the list
                ' became empty.
                LoadLoanRepayments()
            End If
        End If
    End Sub

    Private Sub btn_selectEmployee_Click(sender As System.Object, e As System.EventArgs) Handles btn_selectEmployee.Click
        Dim employeelist As New frmEmployeesList
        employeelist.Owner = Me
        employeelist.ShowDialog()
        ' A blank employee code, as after cancelling the list, leaves the current selection
        ' unchanged.
        If (Trim(employeelist.objemployyee.EmployeeCode) <> "") Then
            txt_Employee.Text = employeelist.objemployyee.EmployeeCode & ":" & employeelist.objemployyee.EmployeeName
            ' The hidden label carries the id that btn_add_Click reads back into
            ' objLoan.EmployeeId.
            lbl_EmployeeId.Text = employeelist.objemployyee.EmployeeId

        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the automatic repayment generator for this loan, passing id 0 to mean new entries,
        ' then refreshes and reselects like the other repayment dialogs.
        Dim AutoLoanreRaymentPopup As New frmAutoRepaymentEntry
        AutoLoanreRaymentPopup.objLoanRepayment.LoanRepaymentId = 0
        AutoLoanreRaymentPopup.objLoanRepayment.LoanId = Me.objLoan.LoanId
        AutoLoanreRaymentPopup.ShowDialog()
        If (AutoLoanreRaymentPopup.IsDirty) Then
            LoadLoanRepayments()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Me.Dg_LoanRepayment, Main.LastAddedId)

            If Me.Dg_LoanRepayment.SelectedRows.Count > 0 Then
                Me.Dg_LoanRepayment.FirstDisplayedScrollingRowIndex = Me.Dg_LoanRepayment.SelectedRows(0).Index
            End If

        End If

    End Sub

   

    Private Sub btn_Close_Click_1(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub txt_LoanAmount_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LoanAmount.KeyPress
        ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_LoanAmount_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_LoanAmount.TextChanged
        ' The total is recomputed on every edit, so txt_TotalAmount always reflects the current
        ' amount and interest.
        CalculateTotalAmount()
    End Sub

    Private Sub txt_interest_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_interest.KeyPress
        ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_interest_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_interest.TextChanged
        CalculateTotalAmount()

    End Sub
    Private Sub CalculateTotalAmount()
        Dim amount As Double
        Dim interest As Double
        ' Both values must parse. For example, an amount of 1000 with 12 interest gives 1000 +
        ' 1000 × 12 / 100 = 1120.
        If (Double.TryParse(txt_LoanAmount.Text, amount) And Double.TryParse(txt_interest.Text, interest)) Then

            txt_TotalAmount.Text = amount + (amount * interest / 100)
        Else
            ' If either field is blank or not a number, the total is 0 rather than a partial result.
            txt_TotalAmount.Text = 0
        End If

    End Sub

    Private Sub ValidateTextBoxForNumericValue(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Swallows every key outside the digits 0–9 (codes 48–57).
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.Handled = True
        End If

        ' Re-allows backspace (8) and the period (46), so decimals and corrections can still be
        ' typed.
        If (Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46) Then
            e.Handled = False
        End If
    End Sub


    Private Sub loadLoanType()
        Dim LoanTypeList As New ArrayList
        Dim err As New Data.Common.ErrorObj

        ' Fills LoanTypeList in place; on error the dropdown stays unbound.
        Manage.LoanManagement.GetLoanTypeList(LoanTypeList, err)

        If (err.Message <> "") Then
            MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_LoanType.DataSource = LoanTypeList

        End If

    End Sub

    Private Sub chk_IsSalaryAdvance_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_IsSalaryAdvance.CheckedChanged
        ' A salary advance forces the loan type and locks the dropdown; unchecking clears the type
        ' so the user must choose one again.
        If (chk_IsSalaryAdvance.Checked) Then
            drp_LoanType.Text = "Salary Advance"
            drp_LoanType.Enabled = False
        Else
            drp_LoanType.Text = ""
            drp_LoanType.Enabled = True

        End If

    End Sub
End Class
