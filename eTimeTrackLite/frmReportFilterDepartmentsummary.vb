' Lets the user pick a date range and, optionally, subsets of departments and companies, then
' works out attendance for the matching employees and opens the report viewer as a modal dialog.
' The generate click runs GetFilterExpression first, because it builds the filter string and
' refills arrDepartment and arrCompany. calculateAttendance then uses that filter. Only after that
' are the dates, the filter and both id lists handed to the viewer. objError is shared by the
' loaders, the deletion step and the click handler. The check box, link and radio handlers all end
' in four routines that select or clear a whole list.
Imports eTimeTrackLiteLibrary.Data
Public Class frmReportFilterDepartmentsummary

#Region "Variable Declaration"

    ''' <summary>
    ''' Set by the caller before the form is shown; the load handler shows it in the label and the
    ''' click handler passes it on to the viewer.
    ''' </summary>
    Public ReportName As String

    ''' <summary>
    ''' Shared error holder: the load routines and the log deletion write into it, and the click
    ''' handler tests it after calculating.
    ''' </summary>
    Dim objError As Common.ErrorObj = New Global.eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Kept as Double so fractional steps add up exactly; each total is converted when it is
    ''' assigned to the bar's integer Value.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0


    ''' <summary>
    ''' Rebuilt by GetFilterExpression on every click. A list stays empty when its filter is ticked
    ''' with every item selected, and holds every listed id when its filter is unticked.
    ''' </summary>
    Private arrDepartment As ArrayList = New ArrayList()
    Private arrCompany As ArrayList = New ArrayList()

#End Region

#Region "Form Event"
    ''' <summary>
    ''' Both lists are filled before the Check*Selection calls, so those calls have items to select;
    ''' each list starts fully selected and disabled.
    ''' </summary>
    Private Sub frmReportFilterDepartmentsumrary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbl_ReportName.Text = ReportName
        btn_GenerateReport.Enabled = True
        LoadCompany()
       
        LoadDepartment()


        CheckCompanySelection()
        CheckDepartmentSelection()

        ' The radio buttons stay off until the matching filter check box is toggled on.
        rdo_SelectAllCompanies.Enabled = False
        rdo_DeselectAllCompanies.Enabled = False
        rdo_SelectAllDepartments.Enabled = False
        rdo_DeselectAllDepartments.Enabled = False

    End Sub

    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        ProgressBar_Calculate.Value = 0
        btn_GenerateReport.Enabled = False
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0
        ' Both dates are formatted to yyyy-MM-dd and parsed back, so the time of day is dropped.
        ' From 10:00 and To 08:00 on the same day therefore pass, and equal dates are accepted.
        If CDate(Dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(Dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_GenerateReport.Enabled = True

            Exit Sub
        End If


        ' These strings go into calculateAttendance's DateTime parameters and are converted back
        ' to dates at midnight.
        Dim iFromdate As String = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        Dim iTodate As String = Dtp_Todate.Value.ToString("yyyy-MM-dd")

        Dim FilterExpression As String = ""
        Dim frmReportViewer As New frmReportViewer
        ' Stays empty in this form and is passed to the viewer as it is.
        Dim objEmployeeList As New ArrayList
        ' A fresh instance, so a message left over from loading or an earlier run cannot stop this
        ' report.
        objError = New Global.eTimeTrackLiteLibrary.Data.Common.ErrorObj
        'Get filter expression
        If GetFilterExpression(FilterExpression) Then

            'Calculate attendance
            calculateAttendance(iFromdate, iTodate, FilterExpression)
            ProgressBar_Calculate.Visible = False
            ' A failed delete of the old logs opens no report.
            If objError.Message <> "" Then
                frmReportViewer.Dispose()
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If

            'Show Report Viewer     
            frmReportViewer.ReportName = ReportName
            frmReportViewer.objEmployeeList = objEmployeeList
            frmReportViewer.FromDate = iFromdate
            frmReportViewer.ToDate = iTodate
            frmReportViewer.arrDepartmentId = arrDepartment
            frmReportViewer.arrCompanyId = arrCompany
            frmReportViewer.FilterExpression = FilterExpression
            ' ShowDialog blocks until the viewer closes; only then is it disposed and the button
            ' enabled again.
            frmReportViewer.Owner = Me
            frmReportViewer.BringToFront()
            frmReportViewer.ShowDialog()
            frmReportViewer.Dispose()
        Else
            frmReportViewer.Dispose()
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
     
        btn_GenerateReport.Enabled = True

    End Sub

    ''' <summary>
    ''' Fetches the ids of the employees that match the filter and the user's company list, in
    ''' ascending order, then calculates each one in turn while advancing the progress bar.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As DateTime, ByVal Todate As DateTime, ByVal FilterExpression As String)

        Dim lEmployeeIdList As New ArrayList
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeIdList(lEmployeeIdList, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")

        Dim index As Integer = 0
        ProgressBarValue = 0
        ProgressBar_Calculate.Value = ProgressBarValue
        ' The +1 leaves one step for the final jump to 100. With 3 employees the step is 25: the
        ' loop brings the bar to 75 and the last line sets it to 100. With no employees the step
        ' is 100, the loop is skipped and no division by zero happens.
        ProgressBarIncrementValue = 100 / (lEmployeeIdList.Count + 1)
        ' Starts as Nothing, and the same variable is given to every employee's calculation.
        Dim objLogList As DataSet = Nothing

        If chk_RecaluculateAttendance.Checked Then

            ' The old logs in the range are deleted before anything is recalculated. On an error
            ' we return before any employee is processed, and the caller opens no report.
            eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, FromDate, Todate, objError)
            If objError.Message <> "" Then
                MessageBox.Show("Error: " & objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub 'Check and Exit
            End If
        End If

        While index < lEmployeeIdList.Count
            Dim strMessage As String = ""
            ' The recalculate flag is passed on, so each employee is calculated whether or not the
            ' box is ticked; only the deletion above depends on it.
            strMessage = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(lEmployeeIdList(index), FromDate, Todate, objLogList, FilterExpression, chk_RecaluculateAttendance.Checked, False)
            ' A failure is reported and the loop goes on, so later employees are still calculated.
            If strMessage <> "" Then
                MessageBox.Show("Error: " & strMessage)
            End If
            If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                ProgressBar_Calculate.Value = ProgressBarValue
            End If
            ' Lets the form repaint the bar and handle input during the loop; the generate button
            ' is already disabled, so it cannot start a second run.
            System.Windows.Forms.Application.DoEvents()
            index = index + 1
        End While
        ProgressBar_Calculate.Value = 100


    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

#End Region

#Region "Control Event"


#End Region

#Region "Function"
    ''' <summary>
    ''' On error the message is shown and the list is left unbound. An empty result also leaves it
    ''' unbound, so the selection routines later find no items.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim lstDepartment As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(lstDepartment, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If lstDepartment.Count > 0 Then
                lst_Department.DataSource = lstDepartment
                ' Items are RecordList objects; GetFilterExpression casts them back to read Id.
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub LoadCompany()
        Dim lstCompany As New ArrayList
        Dim objCompanyList As New Global.eTimeTrackLiteLibrary.Data.Common.RecordList


        ' The company list is limited by the user's AccessInvisible setting and CompanyIdList.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(lstCompany, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            If lstCompany.Count > 0 Then
                lst_Company.DataSource = lstCompany
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends clauses, each ending in " and ", to the ByRef string; the closing "CompanyId&gt;0"
    ''' finishes the chain. Departments 2 and 5 picked, company filter off, user list "1,3" gives "
    ''' DepartmentId In(2,5) and  CompanyId In(1,3) and   CompanyId&gt;0 ". Returns False if a
    ''' ticked filter has nothing selected.
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean
        arrDepartment = New ArrayList()
        arrCompany = New ArrayList()
        'Department
        If Chk_Department.Checked = True Then
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim str As String = ""
                Dim index As Integer
                ' Picking every department is the same as no limit, so no clause is added and
                ' arrDepartment stays empty.
                If lst_Department.SelectedItems.Count = lst_Department.Items.Count Then
                Else
                    Do While lst_Department.SelectedItems.Count > index
                        str = str & CType(lst_Department.SelectedItems(index), Common.RecordList).Id & ","
                        arrDepartment.Add(CType(lst_Department.SelectedItems(index), Common.RecordList).Id)
                        index = index + 1
                    Loop
                    ' At least one id was added, so there is always a trailing comma to remove.
                    str = str.Substring(0, str.Length - 1)
                    FilterExpression &= " DepartmentId In(" & str & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            ' With the filter off, every listed id is collected for the viewer, but no department
            ' clause is added.
            Dim iIndex As Integer
            Do While lst_Department.Items.Count > iIndex
                arrDepartment.Add(CType(lst_Department.Items(iIndex), Common.RecordList).Id)
                iIndex = iIndex + 1
            Loop
        End If


        'Company
        If Chk_Company.Checked = True Then
            If lst_Company.SelectedItems.Count <> 0 Then

                Dim str As String = ""
                Dim index As Integer
                ' Unlike departments, an unticked company filter still adds a clause, built from
                ' the user's CompanyIdList. A ticked filter with everything selected adds none.
                If lst_Company.SelectedItems.Count = lst_Company.Items.Count Then
                Else
                    Do While lst_Company.SelectedItems.Count > index
                        str = str & CType(lst_Company.SelectedItems(index), Common.RecordList).Id & ","
                        arrCompany.Add(CType(lst_Company.SelectedItems(index), Common.RecordList).Id)
                        index = index + 1
                    Loop
                    str = str.Substring(0, str.Length - 1)
                    FilterExpression &= " CompanyId In(" & str & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            Dim iIndex As Integer
            Do While lst_Company.Items.Count > iIndex
                arrCompany.Add(CType(lst_Company.Items(iIndex), Common.RecordList).Id)
                iIndex = iIndex + 1
            Loop
            FilterExpression &= " CompanyId In(" & Main.objLoginUser.CompanyIdList & ") and "
        End If
        ' Closes the last " and ", so the string is valid whichever clauses came before.
        FilterExpression &= "  CompanyId>0 "
        Return True
    End Function
    ''' <summary>
    ''' Both branches call CheckCompanySelection, which selects every item and disables the list
    ''' again. After ticking, the list stays locked until "deselect all" is chosen.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
        If Chk_Company.Checked = True Then
            lst_Company.Enabled = True
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = True
            rdo_DeselectAllCompanies.Enabled = True
            lnk_SelectAllCompanies.Enabled = True
            lnk_DeselectAllCompanies.Enabled = True
        Else
            lst_Company.Enabled = False
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = False
            rdo_DeselectAllCompanies.Enabled = False
            lnk_SelectAllCompanies.Enabled = False
            lnk_DeselectAllCompanies.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same as the company handler: ticking reselects every department and leaves the list disabled
    ''' until "deselect all" is chosen.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
        If Chk_Department.Checked = True Then
            lst_Department.Enabled = True
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = True
            rdo_DeselectAllDepartments.Enabled = True
            lnk_SelectAllDepartments.Enabled = True
            lnk_DeSelectAllDepartments.Enabled = True
        Else
            lst_Department.Enabled = False
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = False
            rdo_DeselectAllDepartments.Enabled = False
            lnk_SelectAllDepartments.Enabled = False
            lnk_DeSelectAllDepartments.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Selects every item and locks the list. The radio handlers listen to Click, so setting
    ''' Checked here does not call back into this routine.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim index As Integer
        Do While lst_Department.Items.Count > index
            lst_Department.SetSelected(index, True)
            index = index + 1
        Loop
        lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' Clears the selection and unlocks the list so the user can pick departments one by one.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()
        Dim iIndex As Integer
        Do While lst_Department.Items.Count > iIndex
            lst_Department.SetSelected(iIndex, False)
            iIndex = iIndex + 1
        Loop
        lst_Department.Enabled = True
        rdo_DeselectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' Company twin of CheckDepartmentSelection: selects all items, disables the list and marks the
    ''' select-all radio.
    ''' </summary>
    Private Sub CheckCompanySelection()
        Dim index As Integer
        Do While lst_Company.Items.Count > index
            lst_Company.SetSelected(index, True)
            index = index + 1
        Loop
        lst_Company.Enabled = False
        rdo_SelectAllCompanies.Checked = True
    End Sub


    ''' <summary>
    ''' Company twin of UnCheckDepartmentSelection: clears and enables the list so companies can be
    ''' picked singly.
    ''' </summary>
    Private Sub UnCheckCompanySelection()
        Dim iIndex As Integer
        Do While lst_Company.Items.Count > iIndex
            lst_Company.SetSelected(iIndex, False)
            iIndex = iIndex + 1
        Loop
        lst_Company.Enabled = True
        rdo_DeselectAllCompanies.Checked = True
    End Sub
    ''' <summary>
    ''' Each link label and its radio button call the same routine, so the two controls always have
    ''' the same effect.
    ''' </summary>
    Private Sub lnk_SelectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        CheckCompanySelection()
    End Sub

    Private Sub lnk_DeSelectAllDepartments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllDepartments.LinkClicked
        UnCheckDepartmentSelection()
    End Sub

    Private Sub lnk_SelectAllDepartments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllDepartments.LinkClicked
        CheckDepartmentSelection()
    End Sub

    Private Sub lnk_DeselectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked
        UnCheckCompanySelection()
    End Sub

    Private Sub rdo_SelectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllCompanies.Click
        CheckCompanySelection()
    End Sub

    Private Sub rdo_DeselectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllCompanies.Click
        UnCheckCompanySelection()
    End Sub

    Private Sub rdo_SelectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllDepartments.Click
        CheckDepartmentSelection()
    End Sub

    Private Sub rdo_DeselectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllDepartments.Click
        UnCheckDepartmentSelection()
    End Sub
#End Region

 
End Class
