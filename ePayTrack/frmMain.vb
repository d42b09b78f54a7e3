''' <summary>
''' Acts as the MDI main window of the payroll application. On load it fills the partner link from
''' stored company details, then blocks in a login loop until the signed-in user holds the
''' PayrollManagement permission. Menu and toolbar handlers either open record screens as maximized
''' MDI children or show settings, help and report dialogs modally, with this form as owner. Most
''' report entries reuse one filter dialog and differ only in the name string they set on it. Log
''' off closes every child, unloads the database, clears the shared login user and runs the same
''' permission-checked login loop again; closing the window also unloads the database.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Opens the fixed vendor address hard-coded here, whatever website the stored company details
    ''' hold.
    ''' </summary>
    Private Sub stlbl_Link_Click(sender As Object, e As EventArgs) Handles stlbl_Link.Click
        System.Diagnostics.Process.Start("http://www.payrollvendor.example")
    End Sub

    ''' <summary>
    ''' Passes the label's current text to Process.Start. The load and refresh code set that text
    ''' from the stored Website value, so this link follows any change made through the license
    ''' details dialog.
    ''' </summary>
    Private Sub stllbl_link1_Click(sender As Object, e As EventArgs) Handles stllbl_link1.Click
        System.Diagnostics.Process.Start(stllbl_link1.Text)
    End Sub

    ''' <summary>
    ''' Unloads the database whenever the main window closes; e.Cancel is never set here, so closing
    ''' is not blocked.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Shut down the DB
        eTimeTrackLiteLibrary.DatabaseConnection.UnloadDB(True)
    End Sub
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Fills the shared company fields from stored master settings before the login dialog
        ' appears, so the status-strip link is ready behind it; LoadPartnerDetails repeats these
        ' same steps later.
        eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.LoadCompanyDetails(SupportingCompanyName, Address1, Address2, CompanyContactNo, Website)
        stllbl_link1.Text = Website
        ' The separator label and the link are shown only when the stored website differs from the
        ' hard-coded vendor address, which the other status-strip link already opens. For example,
        ' a stored value equal to that address hides both, and any other address shows both with
        ' that text.
        If stllbl_link1.Text = "http://www.payrollvendor.example" Then
            tsAndLabel.Visible = False
            stllbl_link1.Visible = False
        Else
            tsAndLabel.Visible = True
            stllbl_link1.Visible = True
        End If


        ' Load runs before the main form is first displayed, so each login dialog here is modal
        ' with this form as owner, and the window appears only after a permitted user signs in.
        Dim LoginStatus As Boolean = False
        While LoginStatus = False
            Dim formlogin As New frmLogin
            formlogin.IsPayTrack = True
            formlogin.Owner = Me
            formlogin.ShowDialog()
            ' The login dialog is expected to set the shared objLoginUser. The loop ends only when
            ' that user's permission list contains the exact string PayrollManagement; otherwise
            ' it shows the message and opens a fresh login dialog.
            If (objLoginUser.PermissionNameList.Contains("PayrollManagement")) Then
                LoginStatus = True
            Else
                MessageBox.Show("You donot have permission to use Payroll Management.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End While
    End Sub

    ''' <summary>
    ''' The four layout entries pass the matching MdiLayout value to LayoutMdi, which rearranges the
    ''' current MDI children of this window.
    ''' </summary>
    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    ''' <summary>
    ''' Closes every open MDI child one by one, so each child's own closing handlers run.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim AboutForm As New frmAbout
        AboutForm.Owner = Me
        AboutForm.ShowDialog()
    End Sub

    Private Sub LicenseDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseDetailsToolStripMenuItem.Click
        Dim CustomerDetailsForm As New frmSupportDetails
        CustomerDetailsForm.Owner = Me
        CustomerDetailsForm.ShowDialog()
        ' Reloads the company details after the dialog closes, so the status-strip link reflects
        ' any website changed in that dialog.
        LoadPartnerDetails()
    End Sub


    ''' <summary>
    ''' Same dialog as the toolbar button below; both create a new modal change-password form owned
    ''' by this window.
    ''' </summary>
    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        Dim changePasswordForm As New frmChangePassword
        changePasswordForm.Owner = Me
        changePasswordForm.ShowDialog()
    End Sub

    Private Sub ToolStripButtonChangePassword_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonChangePassword.Click
        Dim changePasswordForm As New frmChangePassword
        changePasswordForm.Owner = Me
        changePasswordForm.ShowDialog()
    End Sub


    ''' <summary>
    ''' The menu item and the toolbar button share Logoff, so both follow the same shutdown and
    ''' re-login order.
    ''' </summary>
    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LogOffToolStripMenuItem.Click
        Logoff()
    End Sub

    Private Sub ToolStripButtonLogOff_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonLogOff.Click
        Logoff()
    End Sub
    ''' <summary>
    ''' Logs the current user out and forces a new permission-checked login without closing the main
    ''' window.
    ''' </summary>
    Private Sub Logoff()
        Dim frm As Form
        ' Children are closed first so no record screen stays open once the database is unloaded
        ' and the user cleared.
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        eTimeTrackLiteLibrary.DatabaseConnection.UnloadDB(True)
        ' Clearing the shared user means a login dialog dismissed without signing in leaves it
        ' Nothing. The check below treats that the same as a missing permission and shows the
        ' message.
        objLoginUser = Nothing
        Dim LoginStatus As Boolean = False
        ' Repeats until a signed-in user with the PayrollManagement permission is present; each
        ' pass creates a fresh login dialog with IsPayTrack set and this form as owner.
        While LoginStatus = False
            Dim loginForm As New frmLogin
            loginForm.IsPayTrack = True
            loginForm.Owner = Me
            loginForm.ShowDialog()
            If (objLoginUser IsNot Nothing AndAlso objLoginUser.PermissionNameList.Contains("PayrollManagement")) Then
                LoginStatus = True
            Else
                MessageBox.Show("You donot have permission to use Payroll Management.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End While
    End Sub
    ''' <summary>
    ''' Repeats the first steps of the load handler: refreshes the shared company fields from stored
    ''' settings and re-applies the link text and visibility rule. For example, it hides both the
    ''' label and the link when the stored website equals the hard-coded vendor address.
    ''' </summary>
    Private Sub LoadPartnerDetails()
        eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.LoadCompanyDetails(SupportingCompanyName, Address1, Address2, CompanyContactNo, Website)
        stllbl_link1.Text = Website
        If stllbl_link1.Text = "http://www.payrollvendor.example" Then
            tsAndLabel.Visible = False
            stllbl_link1.Visible = False
        Else
            tsAndLabel.Visible = True
            stllbl_link1.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Record screens open as non-modal MDI children, so several can be open at once and the Window
    ''' menu can tile, cascade or close them.
    ''' </summary>
    Private Sub SalaryStructuresToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeSalaryStructuresToolStripMenuItem.Click
        Dim frmno As New frmSalaryStructure
        frmno.MdiParent = Me
        frmno.Show()
        ' Set after Show so the new child ends maximized inside this window's MDI area; the record
        ' screens below use the same Show, Normal, Maximized order.
        frmno.WindowState = FormWindowState.Normal
        frmno.WindowState = FormWindowState.Maximized
        payrollmessage()
    End Sub
    Private Sub LoansToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoanDetailsToolStripMenuItem.Click
        Dim frmemp As New frmLoan
        frmemp.MdiParent = Me
        frmemp.Show()
        frmemp.WindowState = FormWindowState.Normal
        frmemp.WindowState = FormWindowState.Maximized
        payrollmessage()
    End Sub
    Private Sub ReimbursementRecordsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReimbursementDetailsToolStripMenuItem.Click
        Dim Frmno As New frmReimbrusement
        Frmno.MdiParent = Me
        Frmno.Show()
        Frmno.WindowState = FormWindowState.Normal
        Frmno.WindowState = FormWindowState.Maximized
        payrollmessage()
    End Sub
    Private Sub PayslipRecordsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayslipRecordsToolStripMenuItem.Click
        Dim Frmno As New frmEmployeePayslip
        Frmno.MdiParent = Me
        Frmno.Show()
        Frmno.WindowState = FormWindowState.Normal
        Frmno.WindowState = FormWindowState.Maximized
        payrollmessage()
    End Sub
    Private Sub GeneratePayslipToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim PTReportForm As New frmPayrollReportFilter
        PTReportForm.lbl_ReportName.Text = "Generate Payslip"
        PTReportForm.Text = "Generate Payslip"
        PTReportForm.ReportName = "Generate Payslip"
        PTReportForm.Owner = Me
        PTReportForm.ShowDialog()
    End Sub
    Public Sub payrollmessage()
    End Sub
    ''' <summary>
    ''' Each report entry builds a new filter dialog and writes one title into its label, caption
    ''' and ReportName. That string is the only thing that differs between these handlers, so its
    ''' exact spelling is what sets one report apart from another.
    ''' </summary>
    Private Sub PTReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PTReportToolStripMenuItem.Click
        Dim PTReportForm As New frmPayrollReportFilter
        PTReportForm.lbl_ReportName.Text = "Monthly PT Report"
        PTReportForm.Text = "Monthly PT Report"
        PTReportForm.ReportName = "Monthly PT Report"
        PTReportForm.Owner = Me
        PTReportForm.ShowDialog()
    End Sub

    Private Sub ESICReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESICReportToolStripMenuItem.Click
        Dim ESICReportForm As New frmPayrollReportFilter
        ESICReportForm.lbl_ReportName.Text = "Monthly ESIC Report"
        ESICReportForm.Text = "Monthly ESIC Report"
        ESICReportForm.ReportName = "Monthly ESIC Report"
        ESICReportForm.Owner = Me
        ESICReportForm.ShowDialog()
    End Sub

    Private Sub PFReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PFReportToolStripMenuItem.Click
        Dim PFReportForm As New frmPayrollReportFilter
        PFReportForm.lbl_ReportName.Text = "Monthly PF Report"
        PFReportForm.Text = "Monthly PF Report"
        PFReportForm.ReportName = "Monthly PF Report"
        PFReportForm.Owner = Me
        PFReportForm.ShowDialog()
    End Sub

    Private Sub TDSReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDSReportToolStripMenuItem.Click
        Dim TDSReportForm As New frmPayrollReportFilter
        TDSReportForm.lbl_ReportName.Text = "Monthly TDS Report"
        TDSReportForm.Text = "Monthly TDS Report"
        TDSReportForm.ReportName = "Monthly TDS Report"
        TDSReportForm.Owner = Me
        TDSReportForm.ShowDialog()
    End Sub

    Private Sub OTReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OTReportToolStripMenuItem.Click
        Dim OTReportForm As New frmPayrollReportFilter
        OTReportForm.lbl_ReportName.Text = "Monthly OT Details Report"
        OTReportForm.Text = "Monthly OT Details Report"
        OTReportForm.ReportName = "Monthly OT Details Report"
        OTReportForm.Owner = Me
        OTReportForm.ShowDialog()
    End Sub

    Private Sub LOPReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LOPReportToolStripMenuItem.Click
        Dim LOPReportForm As New frmPayrollReportFilter
        LOPReportForm.lbl_ReportName.Text = "Monthly LOP Details Report"
        LOPReportForm.Text = "Monthly LOP Details Report"
        LOPReportForm.ReportName = "Monthly LOP Details Report"
        LOPReportForm.Owner = Me
        LOPReportForm.ShowDialog()
    End Sub

    Private Sub LoanReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoanReportToolStripMenuItem.Click
        Dim LoanReportForm As New frmPayrollReportFilter
        LoanReportForm.lbl_ReportName.Text = "Loan Details Report"
        LoanReportForm.Text = "Loan Details Report"
        LoanReportForm.ReportName = "Loan Details Report"
        LoanReportForm.Owner = Me
        LoanReportForm.ShowDialog()
    End Sub
    Private Sub ReimbursementReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReimbursementReportToolStripMenuItem.Click
        Dim ReimbursementReportForm As New frmPayrollReportFilter
        ReimbursementReportForm.lbl_ReportName.Text = "Reimbursement Details Report"
        ReimbursementReportForm.Text = "Reimbursement Details Report"
        ReimbursementReportForm.ReportName = "Reimbursement Details Report"
        ReimbursementReportForm.Owner = Me
        ReimbursementReportForm.ShowDialog()
    End Sub

    Private Sub BankTransferStatementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BankTransferStatementToolStripMenuItem.Click
        Dim BankTransferStatementForm As New frmPayrollReportFilter
        BankTransferStatementForm.lbl_ReportName.Text = "Bank Transfer Statement Report"
        BankTransferStatementForm.Text = "Bank Transfer Statement Report"
        BankTransferStatementForm.ReportName = "Bank Transfer Statement Report"
        BankTransferStatementForm.Owner = Me
        BankTransferStatementForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same filter dialog pattern, with Form 2A as the title and ReportName.
    ''' </summary>
    Private Sub Form2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Form2ToolStripMenuItem.Click
        Dim Form2ABReportForm As New frmPayrollReportFilter
        Form2ABReportForm.lbl_ReportName.Text = "Form 2A"
        Form2ABReportForm.Text = "Form 2A"
        Form2ABReportForm.ReportName = "Form 2A"
        Form2ABReportForm.Owner = Me
        Form2ABReportForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Wired to the Generate Payslip menu item; opens the shared filter dialog with the Generate
    ''' Payslip name.
    ''' </summary>
    Private Sub GeneratePayslipToolStripMenuItem_Click_1(sender As Object, e As System.EventArgs) Handles GeneratePayslipToolStripMenuItem.Click
        Dim GeneratePayslipForm As New frmPayrollReportFilter
        GeneratePayslipForm.lbl_ReportName.Text = "Generate Payslip"
        GeneratePayslipForm.Text = "Generate Payslip"
        GeneratePayslipForm.ReportName = "Generate Payslip"
        GeneratePayslipForm.Owner = Me
        GeneratePayslipForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Differs from the plain payslip entry only in the longer ReportName string it passes to the
    ''' same filter dialog.
    ''' </summary>
    Private Sub GeneratePayslipWithAttendanceDetailsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Click
        Dim GeneratePayslipWithAttendanceDetailsForm As New frmPayrollReportFilter
        GeneratePayslipWithAttendanceDetailsForm.lbl_ReportName.Text = "Generate Payslip With Attendance Details"
        GeneratePayslipWithAttendanceDetailsForm.Text = "Generate Payslip With Attendance Details"
        GeneratePayslipWithAttendanceDetailsForm.ReportName = "Generate Payslip With Attendance Details"
        GeneratePayslipWithAttendanceDetailsForm.Owner = Me
        GeneratePayslipWithAttendanceDetailsForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens as a maximized MDI child like the record screens above, but without the trailing
    ''' payrollmessage call those handlers make.
    ''' </summary>
    Private Sub EmployeePayDetailsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EmployeePayDetailsToolStripMenuItem.Click
        Dim EmployeePayDetailsrForm As New frmEmployeePayDetailsList
        EmployeePayDetailsrForm.MdiParent = Me
        EmployeePayDetailsrForm.Show()
        EmployeePayDetailsrForm.WindowState = FormWindowState.Normal
        EmployeePayDetailsrForm.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Settings and evaluation dialogs are modal, so the main window is blocked until they close.
    ''' </summary>
    Private Sub PayrollFormulaSettingsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles PayrollFormulaSettingsToolStripMenuItem.Click
        Dim PayrollFormulaForm As New frmPayrollFormulasettings
        PayrollFormulaForm.Owner = Me
        PayrollFormulaForm.ShowDialog()
    End Sub

    Private Sub ExtendEvaluationPeriodToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExtendEvaluationPeriodToolStripMenuItem.Click
        Dim ExtendEvaluationForm As New frmExtendEvaluation
        ExtendEvaluationForm.Owner = Me
        ExtendEvaluationForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Uses a separate yearly summary form instead of the monthly filter dialog, but sets its
    ''' label, caption and ReportName the same way before showing it modally.
    ''' </summary>
    Private Sub YearlySummaryReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles YearlySummaryReportToolStripMenuItem.Click
        Dim LoanReportForm As New frmPayrollYearlySummaryReport
        LoanReportForm.lbl_ReportName.Text = "Payroll Yearly Summary Report"
        LoanReportForm.Text = "Payroll Yearly Summary Report"
        LoanReportForm.ReportName = "Payroll Yearly Summary Report"
        LoanReportForm.Owner = Me
        LoanReportForm.ShowDialog()
    End Sub
End Class
