' This is the main MDI window's startup, shutdown, window-layout commands and status-strip links.
' On load it shows a splash dialog and then a login dialog owned by this form. Only after both
' close does it reload partner details, set menu availability and refresh the status. Partner
' details come from the settings manager into shared fields on Main, and the second status link's
' text and visibility follow Main.Website. Closing the form unloads the database connection.
Imports System.Windows.Forms
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.DatabaseConnection
Imports eTimeTrackLite.BioBridgeSDK
Imports eTimeTrackLite.Audit
Imports eTimeTrackLiteLibrary.CryptorEngine
Imports System.Diagnostics
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These menu items are declared WithEvents so that handlers elsewhere in the partial class can
    ''' attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents ControllersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeZonesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccessGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServerSenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineDownloaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceInOutStatusReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastDayStatusReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GreetingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesGreetingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShiftRotationMastersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomMonthlyStatusReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportLeaveSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualEntryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportUsersFromUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportUsersToUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadUsersToMultipleDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteUsersFromMultipleDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFromOtherDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyHourwiseSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyDesignationSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SMSSettingsToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkCodeReportDailyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkCodeReportConsolidatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PunchReportByDatetimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeviceLogsCountReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyFirstInReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyLateEarlyMusterReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeShiftScheduleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyExceptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlySummaryDurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomOTReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyCSVExportSpineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RaisingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailySheetDeisgnationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Design"
    ''' <summary>
    ''' Starts the fixed vendor address through the shell, so the system's default handler for that
    ''' address opens it.
    ''' </summary>
    Private Sub stlbl_Link_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stlbl_Link.Click
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub

    ''' <summary>
    ''' Starts whatever text the label holds, which LoadPartnerDetails sets from Main.Website, so
    ''' this opens the partner's site rather than the vendor's.
    ''' </summary>
    Private Sub stllbl_link1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stllbl_link1.Click
        System.Diagnostics.Process.Start(stllbl_link1.Text)
    End Sub

    ''' <summary>
    ''' The database is unloaded, passing True, whenever the main window starts closing, since this
    ''' form's lifetime is the application's working session.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DatabaseConnection.UnloadDB(True)
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "torraNia eTimeTrackLite 10.0"
        ' Loaded once before the splash so the status strip is filled while the dialogs are shown.
        Call LoadPartnerDetails()

        Dim frmL As frmLogin
        Dim frmS As frmSplash
        frmS = New frmSplash
        ' ShowDialog blocks, so the splash must be dismissed before the login dialog is created.
        frmS.ShowDialog()
        frmS = Nothing

        frmL = New frmLogin()
        ' Owning the login dialog keeps it above the main window and tied to it.
        frmL.Owner = Me
        ' The calls below run only after the login dialog closes, and no dialog result is checked
        ' here.
        frmL.ShowDialog()
        ' Reloaded after login so the status strip shows the company details as they stand once
        ' login has finished.
        Call LoadPartnerDetails()
        Call EnableDisableMenu()
        Call UpdateStatus()

    End Sub

    ''' <summary>
    ''' Passes the five company-detail fields of Main to the settings manager, then copies
    ''' Main.Website into the second link label that the visibility test below reads.
    ''' </summary>
    Private Sub LoadPartnerDetails()
        Call MasterSettingsManagement.LoadCompanyDetails(Main.SupportingCompanyName, Main.Address1, Main.Address2, Main.CompanyContactNo, Main.Website)
        Me.stllbl_link1.Text = Main.Website

        ' If the website equals the vendor's own address, the partner link and its joining label
        ' are hidden, because the first link already goes there. Any other value, including an
        ' empty one, shows both.
        If stllbl_link1.Text = "http://www.vendor.example" Then
            Me.tsAndLabel.Visible = False
            Me.stllbl_link1.Visible = False
        Else
            Me.tsAndLabel.Visible = True
            Me.stllbl_link1.Visible = True


        End If

    End Sub


    ''' <summary>
    ''' These layout handlers delegate to LayoutMdi, which arranges only the MDI child windows
    ''' inside this form.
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

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' MdiChildren returns an array built at the time of the call, so closing children inside
        ' the loop does not disturb the iteration.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' The About form is modal and owned by the main window, so the main window is inactive until
    ''' it closes.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frm As New frmAbout
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub LicenseDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseDetailsToolStripMenuItem.Click
        Dim frm As New frmSupportDetails
        frm.Owner = Me
        frm.ShowDialog()
        ' Reloaded because the support-details dialog deals with company and partner details. Any
        ' change made there then shows in the status strip without a restart.
        Call LoadPartnerDetails()
    End Sub

#End Region
End Class
