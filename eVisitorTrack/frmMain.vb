' Main MDI window of the visitor-tracking client, which gates entry behind a login and then opens
' every other screen from menu and toolbar handlers. On load it reads company details into shared
' settings and shows a second status-bar link only when the company website differs from the
' built-in one. It then shows the login dialog again and again until the user read back from the
' shared objLoginUser holds a visitor permission. List screens open as maximized MDI children,
' while settings, report filters and account dialogs open modally. Log-off and form closing both
' unload the database through DatabaseConnection.
Imports eTimeTrackLiteLibrary
Public Class frmMain


    ''' <summary>
    ''' Opens the fixed link in the status strip with the system's default handler for that address.
    ''' </summary>
    Private Sub stlbl_Link_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stlbl_Link.Click
        Process.Start("http://www.vendor.example")
    End Sub

    ''' <summary>
    ''' Opens whatever address the second link currently shows, which is the company website written
    ''' there by the load and refresh code.
    ''' </summary>
    Private Sub stllbl_link1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stllbl_link1.Click
        Process.Start(stllbl_link1.Text)
    End Sub

    ''' <summary>
    ''' Unloads the database whenever the main window closes, whatever the reason for closing, so
    ''' the connection is released on every exit path.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DatabaseConnection.UnloadDB(True)

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Company details are loaded before the label is filled, because the label text comes from
        ' Main.Website right after this call.
        Manage.MasterSettingsManagement.LoadCompanyDetails(SupportingCompanyName, Address1, Address2, CompanyContactNo, Website)
        stllbl_link1.Text = Main.Website
        ' If the company website is the built-in link, the first link already covers it, so the
        ' second link and its separator label are hidden instead of showing the same address
        ' twice.
        If stllbl_link1.Text = "http://www.vendor.example" Then
            tsAndLabel.Visible = False
            stllbl_link1.Visible = False
        Else
            tsAndLabel.Visible = True
            stllbl_link1.Visible = True


        End If

        ' Login loop: a new login form is built on each pass and the loop exits only when the
        ' logged-in user has one of the two visitor permissions, so a user without them is sent
        ' back to the login dialog after the message.
        Dim exitFlag As Boolean = False
        While Not exitFlag
            Dim objLogin As New frmLogin
            ' Flags the login form as being used by the visitor-tracking client before it is
            ' shown.
            objLogin.IsVisitorTrack = True
            objLogin.Owner = Me
            objLogin.ShowDialog()



            ' objLoginUser is read only after the modal dialog has returned. "VisitorManagement"
            ' and "ViewVisitors" each end the loop on their own, and a user holding both passes
            ' through the first branch.
            If objLoginUser.PermissionNameList.Contains("VisitorManagement") Then
                exitFlag = True
            ElseIf (objLoginUser.PermissionNameList.Contains("ViewVisitors")) Then
                exitFlag = True
            Else
                MessageBox.Show("You donot have permission to use Visitor Management.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End While

    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        ' The four layout handlers only rearrange the MDI children that are already open, using
        ' the standard WinForms layouts.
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
        Dim ChildForm As Form
        ' MdiChildren returns an array snapshot, so closing each child while looping does not
        ' change the collection being walked.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        ' About, licence, password, evaluation and import screens are modal dialogs owned by this
        ' window rather than MDI children.
        Dim obj As New frmAbout
        obj.Owner = Me
        obj.ShowDialog()
    End Sub

    Private Sub LicenseDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseDetailsToolStripMenuItem.Click
        Dim obj As New frmSupportDetails
        obj.Owner = Me
        obj.ShowDialog()
        ' The licence dialog may change company details, so the status-bar links are refreshed
        ' after it closes.
        Me.LoadPartnerDetails()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        Dim obj As New frmChangePassword
        obj.Owner = Me
        obj.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toolbar twin of the Change Password menu item, and it opens the same dialog.
    ''' </summary>
    Private Sub ToolStripButtonChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonChangePassword.Click
        Dim obj As New frmChangePassword
        obj.Owner = Me
        obj.ShowDialog()
    End Sub

    Private Sub EmployeeListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeListToolStripMenuItem.Click
        ' Each click builds a new instance, so repeated clicks can leave several copies of the
        ' same list open side by side.
        Dim obj As New frmEmployees
        obj.MdiParent = Me
        obj.Show()
        ' The window state is set to Normal and then to Maximized after Show, so the child ends up
        ' filling the MDI client area whatever state it was shown in.
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub VisitorListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitorListToolStripMenuItem.Click

        Dim obj As New frmVisitors
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOffToolStripMenuItem.Click
        Logoff()
    End Sub
    Private Sub ToolStripButtonLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLogOff.Click
        Logoff()
    End Sub
    ''' <summary>
    ''' Shared by the menu and toolbar log-off handlers.
    ''' </summary>
    Private Sub Logoff()
        Dim ChildForm As Form
        ' Child forms are closed before the database is unloaded, so none stays open over an
        ' unloaded connection.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
        DatabaseConnection.UnloadDB(True)
        ' The current user is cleared before the login dialog is shown, and this path does not
        ' repeat the permission loop that the load handler runs.
        objLoginUser = Nothing
        Dim LoginForm As New frmLogin
        LoginForm.IsVisitorTrack = True
        LoginForm.Owner = Me
        LoginForm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same steps as the start of the load handler. Any change to when the second link is hidden
    ''' has to be made in both places to keep them in step.
    ''' </summary>
    Private Sub LoadPartnerDetails()
        Manage.MasterSettingsManagement.LoadCompanyDetails(SupportingCompanyName, Address1, Address2, CompanyContactNo, Website)
        stllbl_link1.Text = Main.Website
        If stllbl_link1.Text = "http://www.vendor.example" Then
            tsAndLabel.Visible = False
            stllbl_link1.Visible = False
        Else
            tsAndLabel.Visible = True
            stllbl_link1.Visible = True
        End If
    End Sub

    Private Sub VisitorPhotoFolderPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitorPhotoFolderPathToolStripMenuItem.Click
        ' Each folder-path dialog reuses frmFolderPath. It differs only in its caption and in
        ' which path from Main.ObjMasterSettings is placed in the text box before the dialog is
        ' shown.
        Dim obj As New frmFolderPath
        obj.Owner = Me
        obj.Text = "Visitor Photo Path"
        obj.txt_path.Text = Main.ObjMasterSettings.VisitorPhotoPath
        obj.ShowDialog()
    End Sub

    Private Sub VisitorFingerPrintFolderPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitorFingerPrintFolderPathToolStripMenuItem.Click

        Dim obj As New frmFolderPath
        obj.Owner = Me
        obj.Text = "Visitor FingerPrint Path"
        obj.txt_path.Text = Main.ObjMasterSettings.VisitorFingerPrintPath

        obj.ShowDialog()
    End Sub

    Private Sub VisitorLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitorLogsToolStripMenuItem.Click

        Dim obj As New frmVisitorLogs
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub WithPhotoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WithPhotoToolStripMenuItem.Click
        ' The three visitor report items open the same filter form and differ here only in the
        ' caption set before it is shown.
        Dim obj As New frmReportFilterVisitors
        obj.Owner = Me
        obj.Text = "Visitor Logs Report With Photo"

        obj.ShowDialog()
    End Sub

    Private Sub WithoutPhotoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WithoutPhotoToolStripMenuItem.Click
        Dim obj As New frmReportFilterVisitors
        obj.Owner = Me
        obj.Text = "Visitor Logs Report"

        obj.ShowDialog()
    End Sub

    Private Sub VisitorLogsFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitorLogsFrequencyToolStripMenuItem.Click
        ' Frequency report entry, using the same filter form with its own caption.
        Dim obj As New frmReportFilterVisitors
        obj.Owner = Me
        obj.Text = "Visitor Logs Frequency Report"
        obj.ShowDialog()
    End Sub


    Private Sub VehicleLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VehicleLogsToolStripMenuItem.Click

        Dim obj As New frmVehicleLogList
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub VehicleListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VehicleListToolStripMenuItem.Click
        Dim obj As New frmVehicleList
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub VehicleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VehicleToolStripMenuItem.Click
        ' Vehicle report filters set both the caption and lbl_ReportName, and this one is shown
        ' without an owner.
        Dim obj As New frmReportFilterVehicleLogs

        obj.Text = "Frequency of Visit Report Vehiclewise"
        obj.lbl_ReportName.Text = "Frequency of Visit Report Vehiclewise"
        obj.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same folder-path dialog, prefilled with the vehicle photo path.
    ''' </summary>
    Private Sub VehiclePhotoFolderPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VehiclePhotoFolderPathToolStripMenuItem.Click
        Dim obj As New frmFolderPath
        obj.Owner = Me
        obj.Text = "Vehicle Photo Path"
        obj.txt_path.Text = Main.ObjMasterSettings.VehiclePhotoPath
        obj.ShowDialog()
    End Sub

    Private Sub NoOfEntriesReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfEntriesReportToolStripMenuItem.Click
        ' Count report filter, set up like the vehicle filters with a caption and a matching
        ' report-name label.
        Dim obj As New frmReportFilterNoOfLogsCount
        obj.Text = "No Of Log Entries"
        obj.lbl_ReportName.Text = "No Of Log Entries"
        obj.ShowDialog()
    End Sub


    ''' <summary>
    ''' The toolbar buttons from here on open the same list forms as their menu items, with the same
    ''' maximize steps.
    ''' </summary>
    Private Sub ToolStripBtn_visitordetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtn_visitordetails.Click

        Dim obj As New frmVisitors
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ToolStripBtn_VisitorLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtn_VisitorLogs.Click

        Dim obj As New frmVisitorLogs
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ToolStripbtn_VehicleDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtn_VehicleDetails.Click

        Dim obj As New frmVehicleList
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ToolStripbtn_VehicleLLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtn_VehicleLLogs.Click

        Dim obj As New frmVehicleLogList
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ToolStripBtn_employeeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtn_employeeDetails.Click

        Dim obj As New frmEmployees
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub WithPhotoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WithPhotoToolStripMenuItem1.Click
        Dim obj As New frmReportFilterVehicleLogs
        obj.Text = "Vehicle Logs Report With Photo"
        obj.lbl_ReportName.Text = "Vehicle Logs Report With Photo"
        ' The two vehicle log reports share one filter form, and the check box set before
        ' ShowDialog is what tells them apart, along with their captions.
        obj.Chk_DisplayPhoto.Checked = True
        obj.ShowDialog()
    End Sub

    Private Sub WithoutPhotoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WithoutPhotoToolStripMenuItem1.Click
        Dim obj As New frmReportFilterVehicleLogs
        obj.Text = "Vehicle Logs Report Without Photo"
        ' The check box is cleared here, so this variant starts without photos.
        obj.Chk_DisplayPhoto.Checked = False
        obj.lbl_ReportName.Text = "Vehicle Logs Report Without Photo"
        obj.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the evaluation extension dialog modally, owned by this window.
    ''' </summary>
    Private Sub ExtendEvaluationPeriodToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtendEvaluationPeriodToolStripMenuItem.Click
        Dim obj As New frmExtendEvaluation
        obj.Owner = Me
        obj.ShowDialog()
    End Sub

    Private Sub ImportVisitorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportVisitorsToolStripMenuItem.Click
        ' Visitor import runs as a modal dialog, so the main window stays blocked until the import
        ' form closes.
        Dim obj As New frmImportVisitors()
        obj.Owner = Me
        obj.ShowDialog()
    End Sub

    Private Sub AccessCardsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccessCardsToolStripMenuItem.Click
        ' Opens the access card list as a maximized MDI child, like the other list screens.
        Dim obj As New frmAccessCard
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub


    ''' <summary>
    ''' Sets up a maximized MDI child like the other list handlers, but this method has no Handles
    ''' clause, so it runs only if it is wired to an event somewhere else.
    ''' </summary>
    Private Sub AccessCardDevicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim obj As New frmAccessCardDevices
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub DeviceManagementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceManagementToolStripMenuItem.Click
        ' Opens the device list as a maximized MDI child.
        Dim obj As New frmDeviceList
        obj.MdiParent = Me
        obj.Show()
        obj.WindowState = FormWindowState.Normal
        obj.WindowState = FormWindowState.Maximized
    End Sub
End Class
