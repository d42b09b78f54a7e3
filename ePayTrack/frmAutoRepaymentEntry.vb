''' <summary>
''' Spreads one total repayment over an inclusive range of months and records one auto-deducted loan
''' repayment per month through the library's repayment call. Loading the form fills start and end
''' month and year dropdowns. The add button builds first-of-month dates from them, splits the total
''' and sends the shared public repayment object once per month, stopping at the first error. Fields
''' other than amount, month, year, auto-deduct and remarks are sent as the object holds them when
''' the button is pressed.
''' </summary>
Public Class frmAutoRepaymentEntry

    ''' <summary>
    ''' Set after every month is added with no error message, or when a later month fails after
    ''' earlier months were added.
    ''' </summary>
    Public IsDirty As Boolean = False
    Public objLoanRepayment As eTimeTrackLiteLibrary.Data.Master.LoanRepayment = New eTimeTrackLiteLibrary.Data.Master.LoanRepayment()

    Private Sub frmAutoRepaymentEntry_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadMonthsDropDown(drp_Month)
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadYearsDropDown(drp_year)

        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadMonthsDropDown(drp_EndMonth)
        Call eTimeTrackLiteLibrary.Utilities.CommonFunctions.LoadYearsDropDown(drp_endYear)

    End Sub

    Private Sub btn_addRepayment_Click(sender As System.Object, e As System.EventArgs) Handles btn_addRepayment.Click
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        Dim amount As Integer
        ' The date comes from a "year month 1" string, so it is parsed from whatever values the
        ' dropdowns hold.
        Dim startDate As Date = drp_year.SelectedValue & " " & drp_Month.SelectedValue & " 1"

        Dim endDate As Date = drp_endYear.SelectedValue & " " & drp_EndMonth.SelectedValue & " 1"
        Dim sDate As Date = startDate
        ' DateDiff counts month boundaries, so adding one makes the range inclusive: March to May
        ' gives 2 + 1 = 3 months.
        Dim noOfMonths As Integer = DateDiff(DateInterval.Month, startDate, endDate) + 1

        If noOfMonths < 1 Then
            MessageBox.Show("End month must not be before begin month.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Each month takes an equal share of what remains, so the monthly amounts add up to the
        ' total: 1000 over 3 months gives 333, 333 and 334.
        Dim totalValue As Double
        If Not Double.TryParse(txt_TotalAmount.Text, totalValue) Then
            MessageBox.Show("Enter a valid total amount.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' CInt rounds the total to a whole number before splitting, so 1000.6 becomes 1001.
        Dim remainingAmount As Integer = CInt(totalValue)
        Dim added As Boolean = False
        objLoanRepayment.IsAutoDeduct = True
        objLoanRepayment.Remarks = ""
        ' The same object is sent for every month, with only its amount, month and year changed.
        While (noOfMonths <> 0)
            ' Integer division leaves the remainder for the later months: 1000 gives 333, then 667
            ' \ 2 = 333, then 334 \ 1 = 334.
            amount = remainingAmount \ noOfMonths
            objLoanRepayment.TotalAmount = amount
            objLoanRepayment.RepaymentMonth = sDate.Month
            objLoanRepayment.RepaymentYear = sDate.Year

            eTimeTrackLiteLibrary.Manage.LoanRepaymentManagement.AddLoanRepayment(objLoanRepayment, objError)
            ' Months already sent stay saved, and later months are never sent.
            If objError.Message <> "" Then
                Exit While
            End If
            added = True
            remainingAmount -= amount
            noOfMonths -= 1
            ' Starting on day 1 keeps every step on the first of a month.
            sDate = DateAdd(DateInterval.Month, 1, sDate)
        End While

        If objError.Message = "" Then
            MessageBox.Show("Loan Repayment Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        Else
            IsDirty = added
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
