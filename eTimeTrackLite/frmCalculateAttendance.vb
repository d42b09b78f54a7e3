''' <summary>
''' Lets a user pick a date range plus sets of companies and departments, then recalculates
''' attendance for each matching employee. On load the lists are filled, then every entry is
''' selected and the lists are locked. Link labels and radio buttons select or clear all entries,
''' and clearing unlocks the lists for manual choice. The Calculate handler checks the inputs, turns
''' the selection into a filter string, fetches the matching employee ids and runs the library's
''' delete-by-filter call once for the range. It then calculates employees one at a time, tracking
''' progress in form fields that are pushed to the bar and label only periodically.
''' </summary>
Public Class frmCalculateAttendance

    Private FromDate As Date
    Private ToDate As Date
    Private tempDate As Date
    ''' <summary>
    ''' Share of the bar for each employee, 100 divided by the employee count plus one; kept as
    ''' Double so fractions accumulate before CInt rounds them for display.
    ''' </summary>
    Private ProgressBarIncrementValue As Double
    Private ProgressBarValue As Double = 0
    Private dsEmployees As New DataSet

    Private ShiftBeginDateTime As Date
    Private ShiftEndDateTime As Date
    Private Break1BeginDateTime As Date
    Private Break1EndDateTime As Date
    Private Break2BeginDateTime As Date
    Private Break2EndDateTime As Date


    Private Sub frmCalculateAttendance_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDepartment()
        LoadCompany()
        loadDefaults()
    End Sub

    Private Sub btn_Calculate_Click(sender As Object, e As EventArgs) Handles btn_Calculate.Click
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Disabled for the whole run so a second click cannot start another pass; every exit path
        ' below enables it again.
        btn_Calculate.Enabled = False

        ' Comparing short-date strings drops the time of day, so equal dates pass and only a From
        ' date later than the To date is rejected.
        If CDate(dtp_FromDate.Value.ToShortDateString) > CDate(dtp_ToDate.Value.ToShortDateString) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Calculate.Enabled = True
            Exit Sub
        End If
        If lst_Company.SelectedItems.Count = 0 Then
            MessageBox.Show("Select Atleast One Company", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Calculate.Enabled = True
            Exit Sub
        End If
        If lst_Department.SelectedItems.Count = 0 Then
            MessageBox.Show("Select Atleast One Department", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Calculate.Enabled = True
            Exit Sub
        End If

        Dim filterExpression As String = GenerateFilterExpression()

        ' Round-tripping through a yyyy-MM-dd string strips the time part, so the range runs over
        ' whole days starting at midnight.
        FromDate = CDate(dtp_FromDate.Value.ToString("yyyy-MM-dd"))
        ToDate = CDate(dtp_ToDate.Value.ToString("yyyy-MM-dd"))
        tempDate = CDate(FromDate.ToString("yyyy-MM-dd"))

        Dim employees_IdList As New ArrayList
        ' The id list is filled in place, limited by the login user's companies and the filter
        ' string; an empty list skips the loop and still ends with the success message.
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeIdList(employees_IdList, Main.objLoginUser.CompanyIdList, filterExpression, " asc")
        Dim Count As Integer = 0

        ProgressBarValue = 0
        ProgressBar_Calculate.Value = CInt(ProgressBarValue)
        lbl_percantage.Text = Math.Round(CType(ProgressBar_Calculate.Value, Decimal)) & " %"
        ' With 4 employees each step is 100 / 5 = 20, so the loop ends near 80 and the jump to 100
        ' happens after it; the +1 also keeps the divisor above zero when no employee matches.
        ProgressBarIncrementValue = 100 / (employees_IdList.Count + 1)

        Dim dsEmployees As DataSet = Nothing

        ' Runs once for the whole filter and date range before any employee is calculated; if it
        ' reports an error the run stops here and no employee is calculated.
        eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, filterExpression, FromDate, ToDate, objError)
        If Not objError.Message = "" Then
            MessageBox.Show("Error: " & objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Calculate.Enabled = True
            Exit Sub
        End If

        Dim tmp1 = Now
        Dim CalculationFailed As Boolean = False

        ' An employee whose calculation returns a non-empty error string is reported, and the
        ' rest, whose logs were deleted above, are still calculated.
        While (Count < employees_IdList.Count)
            Dim errorStr As String = ""
            errorStr = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(employees_IdList.Item(Count)), FromDate, ToDate, dsEmployees, filterExpression, True, False)
            If Not errorStr = "" Then
                MessageBox.Show("Error: " & errorStr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CalculationFailed = True
            End If
            'Max Progresbar Value
            If Math.Round((ProgressBarValue + ProgressBarIncrementValue)) <= 100 Then
                ProgressBarValue += ProgressBarIncrementValue

                ' The bar and label are repainted only when more than one whole second has passed
                ' since the last refresh, so DoEvents, which lets the window paint and handle
                ' input during the loop, is called sparingly.
                Dim diffInSec As Long = DateDiff(DateInterval.Second, tmp1, Now)
                If Math.Abs(diffInSec) > 1 Then
                    ProgressBar_Calculate.Value = CInt(ProgressBarValue)
                    lbl_percantage.Text = (Math.Round(CType(ProgressBar_Calculate.Value, Decimal))) & " %"
                    Application.DoEvents()
                    tmp1 = Now
                End If

            End If

            Count += 1
        End While
        ' Set explicitly because the per-employee steps always stop short of 100.
        ProgressBar_Calculate.Value = 100
        lbl_percantage.Text = ProgressBar_Calculate.Value & " %"
        lbl_percantage.Refresh()

        ' Errors were already shown per employee, so the success box appears only when none
        ' occurred.
        If Not CalculationFailed Then MessageBox.Show("Attendance Calculated Successfully ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        btn_Calculate.Enabled = True
    End Sub

    ''' <summary>
    ''' Must run after the lists are filled, since it selects only the items present at that moment;
    ''' disabling the lists keeps the all-selected state until a deselect link or radio button
    ''' unlocks them.
    ''' </summary>
    Private Sub loadDefaults()
        Dim count As Integer = 0
        While (lst_Department.Items.Count > count)
            lst_Department.SetSelected(count, True)
            count += 1
        End While
        count = 0
        While (lst_Company.Items.Count > count)
            lst_Company.SetSelected(count, True)
            count += 1
        End While
        lst_Company.Enabled = False
        lst_Department.Enabled = False

        ' Only the From date is moved, to one month before now; the To date keeps the value it
        ' already has.
        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Now)

        ProgressBar_Calculate.Value = 0
        ProgressBarValue = 0
        lbl_percantage.Text = ProgressBar_Calculate.Value & " %"

        btn_Calculate.Enabled = True
    End Sub

    ' Procedure/Function: LoadCompany 
    ' Description: Used to load all CompanyNames in listBox
    Private Sub LoadCompany()
        Dim arrCompanyList As New ArrayList
        Dim records As New eTimeTrackLiteLibrary.Data.Common.RecordList
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(arrCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' When no companies come back, DataSource stays unset and the list stays empty, so
            ' Calculate refuses with the select-company message.
            If arrCompanyList.Count > 0 Then
                ' Items are the library's RecordList objects; GenerateFilterExpression casts them
                ' back to read their Id.
                lst_Company.DataSource = arrCompanyList
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ' Procedure/Function: LoadDepartment 
    ' Description: Used to load all DepartmentNames in listBox
    Private Sub LoadDepartment()
        Dim arrDepartmentList As New ArrayList
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(arrDepartmentList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If arrDepartmentList.Count > 0 Then
                lst_Department.DataSource = arrDepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ' Procedure/Function: GenerateFilterExpression 
    ' Description: Used to Generate Filter Expression For GetEmployeeIdList Procedure in eTimeTrackLiteLibrary.Manage.EmployeeManagement assembly
    Private Function GenerateFilterExpression() As String
        Dim filterExpression As String = ""

        'DepartmentList
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim departmentIdList As String = ""
            ' When every item is selected no clause is added, so the filter puts no department
            ' limit at all instead of listing every id.
            If Not lst_Department.SelectedItems.Count = lst_Department.Items.Count Then 'means if all not selected
                Dim count As Integer
                While (lst_Department.SelectedItems.Count > count)
                    departmentIdList += CType(lst_Department.SelectedItems.Item(count), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                    count += 1
                End While
                ' Drops the trailing comma, e.g. "3,5," becomes "3,5"; the loop adds at least one
                ' id because the outer check requires a selection.
                departmentIdList = departmentIdList.Substring(0, departmentIdList.Length - 1)
                ' Always ends with "and " so a company clause can follow; departments 3 and 5 give
                ' " DepartmentId In(3,5) and ".
                filterExpression += " DepartmentId In(" & departmentIdList & ") and "
            End If
        End If

        'CompanyList
        If lst_Company.SelectedItems.Count <> 0 Then
            Dim CompanyIdList As String = ""
            If Not lst_Company.SelectedItems.Count = lst_Company.Items.Count Then 'means if all not selected
                Dim count As Integer
                While (lst_Company.SelectedItems.Count > count)
                    CompanyIdList += CType(lst_Company.SelectedItems.Item(count), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                    count += 1
                End While
                CompanyIdList = CompanyIdList.Substring(0, CompanyIdList.Length - 1)
                filterExpression += " CompanyId In(" & CompanyIdList & ")"
            End If
        End If

        ' If only the department list is partly selected, the trailing "and " is cut here, giving
        ' " DepartmentId In(3,5) ". With both lists partly selected the string ends with the
        ' company clause's ")" and nothing is removed. With all items selected the result stays
        ' empty.
        If filterExpression <> "" Then
            'remove last 'and' from filterExpression
            Dim lastChars As String = filterExpression.Substring(filterExpression.Length - 4, 4)
            If lastChars = "and " Then
                filterExpression = filterExpression.Remove(filterExpression.Length - 4, 4)
            End If
        End If
        Return filterExpression
    End Function

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selects every department and locks the list, the same state loadDefaults sets.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        'check all checkboxes for selection
        Dim count As Integer = 0
        While (lst_Department.Items.Count > count)
            lst_Department.SetSelected(count, True)
            count += 1
        End While
        lst_Department.Enabled = False
    End Sub


    ''' <summary>
    ''' Clears the selection and unlocks the list so departments are picked by hand; with nothing
    ''' chosen, Calculate refuses to run.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()
        'uncheck all checkboxes for selection
        Dim count As Integer = 0
        While (lst_Department.Items.Count > count)
            lst_Department.SetSelected(count, False)
            count += 1
        End While
        lst_Department.Enabled = True
    End Sub

    ''' <summary>
    ''' Selects every company and locks the list, the same state loadDefaults sets.
    ''' </summary>
    Private Sub CheckCompanySelection()
        'check all checkboxes for selection
        Dim count As Integer = 0
        While (lst_Company.Items.Count > count)
            lst_Company.SetSelected(count, True)
            count += 1
        End While
        lst_Company.Enabled = False
    End Sub


    ''' <summary>
    ''' Clears the selection and unlocks the list so companies are picked by hand; with nothing
    ''' chosen, Calculate refuses to run.
    ''' </summary>
    Private Sub UnCheckCompanySelection()
        'uncheck all checkboxes for selection
        Dim count As Integer = 0
        While (lst_Company.Items.Count > count)
            lst_Company.SetSelected(count, False)
            count += 1
        End While
        lst_Company.Enabled = True
    End Sub

    Private Sub lnk_SelectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        CheckCompanySelection()
    End Sub


    Private Sub lnk_selectAllDepartment_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_selectAllDepartment.LinkClicked
        CheckDepartmentSelection()
    End Sub

    Private Sub lnk_DeselectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked
        UnCheckCompanySelection()

    End Sub
    Private Sub lnk_DeselectAllDepartment_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllDepartment.LinkClicked
        UnCheckDepartmentSelection()

    End Sub
    ''' <summary>
    ''' CheckedChanged is raised when the button is cleared as well as when it is checked, so this
    ''' also runs when its paired radio button takes the check.
    ''' </summary>
    Private Sub rdo_SelectAllCompanies_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllCompanies.CheckedChanged
        CheckCompanySelection()
    End Sub

    Private Sub rdo_DeselectAllCompanies_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllCompanies.CheckedChanged
        UnCheckCompanySelection()
    End Sub

    ''' <summary>
    ''' Like the company radio handlers, this also fires when the button loses its check, so it runs
    ''' on both changes.
    ''' </summary>
    Private Sub rdo_SelectAllDepartments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllDepartments.CheckedChanged
        CheckDepartmentSelection()
    End Sub

    Private Sub rdo_DeselectAllDepartments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllDepartments.CheckedChanged
        UnCheckDepartmentSelection()
    End Sub
End Class
