''' <summary>
''' Splits a total amount into whole-number monthly loan repayments across an inclusive range of
''' months and saves one auto-deduct record per month through LoanRepaymentManagement. The load
''' handler fills the month and year drop-downs that the add handler reads. One shared
''' objLoanRepayment is reused and changed for each month before it is saved. The public IsDirty
''' flag shows whether any record was stored.
''' </summary>
Public Class frmAutoRepaymentEntry
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Only the amount, month and year are rewritten on each pass, so any other fields keep the
    ''' values they already had.
    ''' </summary>
    Public objLoanRepayment As New eTimeTrackLiteLibrary.Data.Master.LoanRepayment

    Private Sub frmAutoRepaymentEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadMonthsDropDown(drp_Month)
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadYearsDropDown(drp_year)
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadMonthsDropDown(drp_EndMonth)
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadYearsDropDown(drp_endYear)

    End Sub

    Private Sub btn_addRepayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addRepayment.Click
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim EndDate As Date
        Dim BeginDate As Date
        Dim monthDiff As Integer
        Dim payableAmount As Integer
        ' The year, month and day 1 are joined into text for CDate, which throws if that text
        ' cannot be parsed as a date.
        BeginDate = CDate(drp_year.SelectedValue & " " & drp_Month.SelectedValue & " 1")
        EndDate = CDate(drp_endYear.SelectedValue & " " & drp_EndMonth.SelectedValue & " 1")
        Dim flag As Date = BeginDate
        ' Adding 1 counts both ends, so January to March gives 2 + 1 = 3 months, and the same
        ' month gives 1.
        monthDiff = DateDiff(DateInterval.Month, BeginDate, EndDate) + 1
        If monthDiff < 1 Then
            MessageBox.Show("End Month must not be before Begin Month.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Each month takes an equal share of what remains, so 1000 over 3 months gives 333, 333
        ' and 334.
        Dim totalValue As Double
        If Not Double.TryParse(txt_TotalAmount.Text, totalValue) Then
            MessageBox.Show("Please Enter Valid Total Amount.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' CInt rounds the total to a whole number, so 1000.6 becomes 1001 before it is split.
        Dim remainingAmount As Integer = CInt(totalValue)
        Dim added As Boolean = False
        objLoanRepayment.IsAutoDeduct = True
        objLoanRepayment.Remarks = ""
        While monthDiff <> 0
            payableAmount = remainingAmount \ monthDiff
            objLoanRepayment.TotalAmount = payableAmount
            objLoanRepayment.RepaymentMonth = flag.Month
            objLoanRepayment.RepaymentYear = flag.Year

            eTimeTrackLiteLibrary.Manage.LoanRepaymentManagement.AddLoanRepayment(
            objLoanRepayment,
            objError)
            If objError.Message <> "" Then Exit While
            added = True
            ' The final pass divides by 1 and takes the whole remainder, so the saved shares add
            ' up to the rounded total.
            remainingAmount -= payableAmount
            monthDiff -= 1
            ' DateAdd carries December over into January of the next year.
            flag = DateAdd(DateInterval.Month, 1, flag)
        End While

        ' The loop stops at the first month that fails.
        If (objError.Message = "") Then

            MessageBox.Show("Loan Repayment Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' IsDirty is set on success, or on failure when earlier months were saved.
            IsDirty = True
            ' The form closes only on success, so after an error it stays open with the entered
            ' values.
            Me.Close()
        Else
            IsDirty = added
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
