' Lets a user pick an attendance status, company, department and date, list the matching
' employees, tick some of them, and turn one memo into a printed report or emails. The Show button
' fetches rows using a filter string built from the dropdowns. It then fills the subject, body and
' signature from the shared master settings for the chosen status. The report and email buttons
' both go through GenerateAndSaveMemo, which writes the edited texts back to the master settings
' and copies the ticked grid rows into TargetDataset, which the report viewer or email form then
' reads.
Imports Microsoft.Reporting.WinForms
Imports eTimeTrackLiteLibrary

Public Class frmGenerateMemo

#Region "Form Level variables"
    ''' <summary>
    ''' Created anew on every report click and handed to the report viewer form.
    ''' </summary>
    Dim rptViewer As ReportViewer
    ''' <summary>
    ''' Shared by GenerateAndSaveMemo, which replaces it each run, and by the report and email
    ''' handlers that consume it.
    ''' </summary>
    Dim TargetDataset As AttendanceDetails = New AttendanceDetails

#End Region
#Region "Form Events"
    ''' <summary>
    ''' The lists are bound before the defaults. Setting the status in LoadDefaults raises
    ''' SelectedIndexChanged, which fills the memo fields for "Absent".
    ''' </summary>
    Private Sub frmGenerateMemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadDepartment()
        LoadCompany()
        LoadDefaults()
    End Sub

#End Region

#Region "Functions"

    Private Sub LoadDepartment()
        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim AllDepartmentList As ArrayList
        AllDepartmentList = New ArrayList
        Dim ObjListTemp As New eTimeTrackLiteLibrary.Data.Common.RecordList
        ' The "All" entry with Id 0 goes in before the library appends departments.
        ' GetFilterExpression reads Id 0 as no department filter, and this entry also keeps Count
        ' above zero.
        ObjListTemp.Id = 0
        ObjListTemp.Name = "All"
        AllDepartmentList.Add(ObjListTemp)
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(AllDepartmentList, ObjError)

        ' A non-empty message means the lookup failed, and the dropdown is then left unbound.
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If AllDepartmentList.Count > 0 Then
                drp_Department.DataSource = AllDepartmentList
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub LoadCompany()
        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim AllCompanyList As ArrayList
        AllCompanyList = New ArrayList
        Dim ObjListTemp As New eTimeTrackLiteLibrary.Data.Common.RecordList
        ObjListTemp.Id = 0
        ObjListTemp.Name = "All"
        AllCompanyList.Add(ObjListTemp)
        ' Companies are limited by the logged-in user's AccessInvisible flag and CompanyIdList.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(AllCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, ObjError)

        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If AllCompanyList.Count > 0 Then
                drp_Company.DataSource = AllCompanyList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadDefaults()
        drp_Status.SelectedItem = "Absent"
        ' Only the designer columns are shown, and GenerateAndSaveMemo reads those columns by
        ' name.
        dg_EmployeeList.AutoGenerateColumns = False
    End Sub

    ''' <summary>
    ''' Each clause ends in " and " so the mandatory date clause closes the string. For example,
    ''' Absent with company 3 and department All gives "Absent = 1 and  CompanyId=3 and
    ''' AttendanceDate = #yyyy-MM-dd#  ".
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""

        If drp_Status.SelectedItem <> "All" Then
            If drp_Status.SelectedItem.ToString = "Absent" Then
                FilterExpression = FilterExpression & "Absent = 1 and "
            ElseIf drp_Status.SelectedItem.ToString = "Late Coming/Early Going" Then
                FilterExpression = FilterExpression & "(LateBy > 0 or EarlyBy > 0) and "
            ElseIf drp_Status.SelectedItem.ToString = "Missed Out Punch" Then
                FilterExpression = FilterExpression & "MissedOutPunch =-1 And "
            ElseIf drp_Status.SelectedItem.ToString = "Half Day" Then
                ' Half Day needs a late or early punch and a status text containing ½Present.
                FilterExpression = FilterExpression & "(LateBy > 0 or EarlyBy > 0) and Status Like '%½Present%' and "
            End If
        End If
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        If drp_Department.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If
        ' A fixed yyyy-MM-dd format inside # keeps the date literal independent of the machine
        ' culture.
        FilterExpression = FilterExpression & "AttendanceDate = #" & dtp_Date.Value.ToString("yyyy-MM-dd") & "#  "
    End Function

    Private Sub PopulateDataGrid()
        ' Unticking Select All before rebinding resets the check cells, so the new rows start
        ' unticked.
        Chk_selectAll.Checked = False
        Dim SearchPattern As String = ""
        GetFilterExpression(SearchPattern)
        Dim ObjData As New DataView
        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' CompanyIdList is passed as well, so results stay within the user's companies even when
        ' Company is All.
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetGenerateMemoDetails(ObjData, Main.objLoginUser.CompanyIdList, SearchPattern, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failed query closes the whole form rather than leaving a stale grid.
            Me.Close()
            Exit Sub
        End If
        dg_EmployeeList.DataSource = ObjData
    End Sub

    ''' <summary>
    ''' The grid is filled first, then the memo body, then the subject and signature, all for the
    ''' current status.
    ''' </summary>
    Private Sub btn_show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_show.Click
        PopulateDataGrid()
        GenerateMemoText()
        GetMemoSubjectAndSignatue()
    End Sub
    ''' <summary>
    ''' A status outside the four named ones, such as All, leaves the memo body empty.
    ''' </summary>
    Private Sub GenerateMemoText()
        Dim MemoText As String = ""
        Dim SelectedStatus As String = drp_Status.SelectedItem.ToString
        Dim ArrTxt() As String
        ArrTxt = SelectedStatus.Split(" ")

        If drp_Status.SelectedItem = "Absent" Then
            MemoText = Main.ObjMasterSettings.MemoAbsentText
        ElseIf drp_Status.SelectedItem = "Late Coming/Early Going" Then
            MemoText = Main.ObjMasterSettings.MemoLateEarlyText
        ElseIf drp_Status.SelectedItem = "Missed Out Punch" Then
            MemoText = Main.ObjMasterSettings.MemoMissedPunchText
        ElseIf drp_Status.SelectedItem = "Half Day" Then
            MemoText = Main.ObjMasterSettings.MemoHalfDayForLateEarlyText
        End If
        txt_memo.Text = MemoText
    End Sub
    ''' <summary>
    ''' The subject keeps its previous text for an unmatched status, while the signature is set for
    ''' every status.
    ''' </summary>
    Private Sub GetMemoSubjectAndSignatue()
        If drp_Status.SelectedItem = "Absent" Then
            txt_subject.Text = Main.ObjMasterSettings.MemoAbsentSubject
        ElseIf drp_Status.SelectedItem = "Late Coming/Early Going" Then
            txt_subject.Text = Main.ObjMasterSettings.MemoLateEarlySubject
        ElseIf drp_Status.SelectedItem = "Missed Out Punch" Then
            txt_subject.Text = Main.ObjMasterSettings.MemoMissedPunchSubject
        ElseIf drp_Status.SelectedItem = "Half Day" Then
            txt_subject.Text = Main.ObjMasterSettings.MemoHalfDayForLateEarlySubject
        End If
        txt_signature.Text = Main.ObjMasterSettings.MemoSignature

    End Sub
    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        ' Stops here when no employee is ticked; the message has already been shown.
        If GenerateAndSaveMemo() = False Then
            Exit Sub
        End If
        Dim rdsAttendanceLog As ReportDataSource = New ReportDataSource()
        ' These names must match the dataset names declared inside the rdlc files, or the report
        ' finds no data.
        rdsAttendanceLog.Name = "AttendanceDetails_AttendanceLog"
        rdsAttendanceLog.Value = TargetDataset.Tables("AttendanceLog")

        Dim rdsReportDetails As ReportDataSource = New ReportDataSource()
        rdsReportDetails.Name = "AttendanceDetails_ReportDetails"
        rdsReportDetails.Value = TargetDataset.Tables("ReportDetails")

        Dim rdsMemo As ReportDataSource = New ReportDataSource()
        rdsMemo.Name = "AttendanceDetails_MemoDetails"

        rdsMemo.Value = TargetDataset.Tables("MemoDetails")

        ' A fresh viewer per click avoids reusing one already placed on an earlier viewer form.
        rptViewer = New ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(rdsAttendanceLog)
        rptViewer.LocalReport.DataSources.Add(rdsReportDetails)
        rptViewer.LocalReport.DataSources.Add(rdsMemo)
        If rbtn_individual.Checked Then
            ' The rdlc files are loaded from a Reports folder under the application directory; the
            ' radio button picks one memo per employee or a summary.
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\GenerateMemoIndividual.rdlc"
        Else
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\GenerateMemoSummrary.rdlc"
        End If

        ' The viewer is added to the form and docked to fill it, then refreshed before the modal
        ' ShowDialog.
        Dim frm As New frmReportViewer
        frm.rptViewer = rptViewer
        frm.Controls.Add(rptViewer)
        frm.ReportName = " Memo "
        frm.Width = 700
        frm.Height = 700
        frm.Top = 90
        frm.Left = 50
        frm.rptViewer.BringToFront()
        frm.rptViewer.Dock = DockStyle.Fill
        frm.MaximizeBox = True
        frm.MinimizeBox = True
        frm.rptViewer.RefreshReport()
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes the edited texts into the shared settings object, so later GenerateMemoText calls
    ''' show them, then persists them through UpdateMemoDetails.
    ''' </summary>
    Private Sub saveMemoDetails()
        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        If drp_Status.SelectedItem = "Absent" Then
            Main.ObjMasterSettings.MemoAbsentSubject = txt_subject.Text
            Main.ObjMasterSettings.MemoAbsentText = txt_memo.Text
        ElseIf drp_Status.SelectedItem = "Late Coming/Early Going" Then
            Main.ObjMasterSettings.MemoLateEarlySubject = txt_subject.Text
            Main.ObjMasterSettings.MemoLateEarlyText = txt_memo.Text
        ElseIf drp_Status.SelectedItem = "Missed Out Punch" Then
            Main.ObjMasterSettings.MemoMissedPunchSubject = txt_subject.Text
            Main.ObjMasterSettings.MemoMissedPunchText = txt_memo.Text
        ElseIf drp_Status.SelectedItem = "Half Day" Then
            Main.ObjMasterSettings.MemoHalfDayForLateEarlySubject = txt_subject.Text
            Main.ObjMasterSettings.MemoHalfDayForLateEarlyText = txt_memo.Text
        End If
        Main.ObjMasterSettings.MemoSignature = txt_signature.Text
        eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.UpdateMemoDetails(Main.ObjMasterSettings, ObjError)
    End Sub
#End Region

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        If Chk_selectAll.Checked = True Then
            Dim i As Integer = 0
            ' Sets every row's Check cell to 1 or 0; GenerateAndSaveMemo treats any non-zero value
            ' as ticked.
            Do While dg_EmployeeList.Rows.Count <> i
                dg_EmployeeList.Rows(i).Cells("Check").Value = 1
                i += 1
            Loop
        Else
            Dim i As Integer = 0
            Do While dg_EmployeeList.Rows.Count <> i
                dg_EmployeeList.Rows(i).Cells("Check").Value = 0
                i += 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' The grid is cleared so rows fetched for one status cannot be sent with another status's memo
    ''' text.
    ''' </summary>
    Private Sub drp_Status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Status.SelectedIndexChanged
        GenerateMemoText()
        GetMemoSubjectAndSignatue()
        dg_EmployeeList.DataSource = Nothing
        Chk_selectAll.Checked = False
    End Sub

    Private Function GenerateAndSaveMemo() As Boolean
        ' Settings are saved before the tick check, so edits persist even when no employee is
        ' selected.
        saveMemoDetails()
        ' A new dataset on each call stops rows from accumulating across repeated clicks.
        TargetDataset = New AttendanceDetails
        Dim i As Integer = 0
        Do While dg_EmployeeList.Rows.Count <> i
            ' A click stores the Boolean True (-1), while Select All stores the number 1. The loose
            ' comparison with 0 matches both. Cells never touched hold Nothing and count as
            ' unticked.
            If dg_EmployeeList.Rows(i).Cells("Check").Value <> 0 Then
                Dim row As DataRow = TargetDataset.Tables("AttendanceLog").NewRow()
                row("EmployeeCode") = dg_EmployeeList.Rows(i).Cells("EmployeeCode").Value
                row("EmployeeName") = dg_EmployeeList.Rows(i).Cells("EmployeeName").Value
                row("Department") = dg_EmployeeList.Rows(i).Cells("Department").Value
                row("Company") = dg_EmployeeList.Rows(i).Cells("Company").Value
                row("InTime") = dg_EmployeeList.Rows(i).Cells("InTime").Value
                row("OutTime") = dg_EmployeeList.Rows(i).Cells("OutTime").Value
                TargetDataset.Tables("AttendanceLog").Rows.Add(row)
            End If
            i += 1
        Loop
        If TargetDataset.Tables("AttendanceLog").Rows.Count = 0 Then
            MessageBox.Show("Please select atleast one employee.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' One memo row serves all selected employees; the subject gets a "Sub: " prefix.
        Dim row1 As DataRow = TargetDataset.Tables("MemoDetails").NewRow()
        row1("MemoSubject") = "Sub: " & txt_subject.Text
        row1("MemoSignatue") = txt_signature.Text
        row1("MemoBody") = txt_memo.Text
        row1("MemoDate") = dtp_Date.Value.ToString("dd MMM yyyy")
        TargetDataset.Tables("MemoDetails").Rows.Add(row1)

        Dim row2 As DataRow = TargetDataset.Tables("ReportDetails").NewRow()
        ' Records the moment of generation as the report's print date.
        row2("PrintDate") = Now.ToString("MMM dd yyyy HH:mm")
        TargetDataset.Tables("ReportDetails").Rows.Add(row2)
        Return True
    End Function
    Private Sub btn_sendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendEmail.Click
        If GenerateAndSaveMemo() = False Then
            Exit Sub
        End If
        ' The summary path opens its form without a confirmation prompt, while the individual path
        ' asks first and shows how many employees are selected.
        If rbtn_Summrary.Checked Then
            Dim frmObj As New frmSendSummraryMemo
            frmObj.Targetdataset = TargetDataset
            frmObj.Owner = Me
            frmObj.ShowDialog()
            Exit Sub
        End If
        Dim ObjAns As Windows.Forms.DialogResult
        ObjAns = MessageBox.Show("Are You sure You want to send memo eMail to " & TargetDataset.Tables("AttendanceLog").Rows.Count & " selected Employees.", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ObjAns = Windows.Forms.DialogResult.Yes Then
            Dim frmObj As New frmSendMemoEmail
            frmObj.Targetdataset = TargetDataset
            frmObj.Owner = Me
            frmObj.ShowDialog()
        End If
    End Sub
End Class
