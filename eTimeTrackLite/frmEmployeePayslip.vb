' Windows form that lists the employees matching a set of filters together with their payslip
' figures for a chosen month and year, and creates any missing payslip as it goes. Load binds the
' filter controls and then calls PopulateDataGrid, which builds a filter string with
' GenerateFilterExpression and fetches the employees into objGridDataview. LoadPayslipDetails then
' adds payslip columns to that view and fills them from stored payslips or, where none exists,
' through CreatePayslipRecord. CreatePayslipRecord derives the amounts from the latest salary
' structure, the month's attendance, auto-deducted loan repayments and approved reimbursements,
' and saves them. Most filter dropdowns rerun PopulateDataGrid on change, so browsing months can
' write new payslips. A Check column marks rows for freezing, unfreezing or recalculation, and
' form-level fields carry the error, filter, attendance-failure and grid-view state between
' methods.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmEmployeePayslip
    ''' <summary>
    ''' Shared error holder; most methods replace it with a new ErrorObj before a call so that an
    ''' old message does not look like a new failure.
    ''' </summary>
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Built up by GenerateFilterExpression and then reused by LoadPayslipDetails as the prefix of
    ''' the payslip query.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has bound every filter control, so PopulateDataGrid does nothing
    ''' before that point.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterFlag As Boolean = False
    ''' <summary>
    ''' Passed as the sort direction to the employee query.
    ''' </summary>
    Dim AscDssc As String = " Asc"
    ''' <summary>
    ''' Set by getAttendancedata when an attendance or leave-type lookup fails, and read by
    ''' CreatePayslipRecord to stop before anything is saved.
    ''' </summary>
    Dim AttendanceErrorFlag As Boolean = False
    ''' <summary>
    ''' The view bound to the grid; btn_recalculate_Click writes into its rows by grid index, so
    ''' grid row order must match this view.
    ''' </summary>
    Dim objGridDataview As DataView = New DataView()

    Private Sub frmEmployeePayslip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dg_EmployeePayslip.AutoGenerateColumns = False
        ' The month and year dropdowns are loaded first because GenerateFilterExpression and the
        ' payslip methods all build the first day of the month from their values.
        LoadMonth()
        LoadYear()
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        LoadDesignation()
        LoadLocation()
        LoadEmployementType()
        ' Selects every department and clears the text filters, so the first grid shows all
        ' departments.
        loadDefaults()
        ' The Load* calls set DataSource on dropdowns whose SelectedIndexChanged handlers call
        ' PopulateDataGrid, and this flag keeps those early calls from querying with half-bound
        ' controls.
        InitialgridCallFlag = True 'this flag is set to true make method-PopulateDataGrid 
        'work when it is called for the 1st time, after that it stays true.
        PopulateDataGrid()
    End Sub

#Region "DataGrid"
    ''' <summary>
    ''' Runs the full refresh: it builds the filter, loads the employees, merges in or creates their
    ''' payslips, and binds the result.
    ''' </summary>
    Public Sub PopulateDataGrid()
        If InitialgridCallFlag Then
            objError = New ErrorObj
            ' GenerateFilterExpression appends to this field, so it must be cleared first or
            ' clauses from the previous run would repeat.
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()

            ' Fills objGridDataview with employees restricted to the user's company list and
            ' visibility access, sorted by AscDssc.
            Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(objGridDataview, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Must run before binding; it adds the payslip columns the grid's fixed columns
            ' display, and AutoGenerateColumns is off.
            LoadPayslipDetails(objGridDataview)

            dg_EmployeePayslip.DataSource = objGridDataview
            Dim i As Integer = 0
            ' Counts rows in the view after LoadPayslipDetails, which adds columns but never
            ' removes rows.
            lbl_TotalRecords.Text = " Total Records :  " & objGridDataview.Count
        End If
    End Sub
#End Region

#Region "Loading Location"
    ''' <summary>
    ''' Fills the location dropdown with a leading "All" string; GenerateFilterExpression compares
    ''' the dropdown Text to "All" to skip the location clause.
    ''' </summary>
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim objArraylist As New ArrayList
        objArraylist.Add("All")
        ' Appends the locations into the list that already holds "All".
        Manage.EmployeeManagement.GetLocationFromEmployee(objArraylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Location.DataSource = objArraylist
    End Sub
#End Region

#Region "Month"
    Sub LoadMonth()
        ' The values bound here are later joined with the year and a day of 1 and parsed by CDate,
        ' so they must form a parsable date string.
        Utilities.CommonFunctions.LoadMonthsDropDown(drp_Month)

    End Sub
#End Region

#Region "Year"
    Sub LoadYear()
        Utilities.CommonFunctions.LoadYearsDropDown(drp_Year)
    End Sub
#End Region

#Region "Loading Company"
    ''' <summary>
    ''' Binds RecordList items so SelectedValue is the company Id; the leading item with Id 0 means
    ''' no company filter.
    ''' </summary>
    Private Sub LoadCompany()
        Dim objArraylist As New ArrayList
        Dim objRecordList As New RecordList
        objRecordList.Id = 0 'for all option
        objRecordList.Name = "All"
        objArraylist.Add(objRecordList)

        ' Appends the company names this user may see after the "All" entry.
        Manage.CompanyManagement.GetCompanyNamesList(objArraylist, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objArraylist.Count > 0 Then
            drp_Company.DataSource = objArraylist
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If
    End Sub
#End Region

#Region "Loading Category"
    ''' <summary>
    ''' Same pattern as LoadCompany: Id 0 stands for "All" and suppresses the category clause in
    ''' GenerateFilterExpression.
    ''' </summary>
    Private Sub LoadCategory()
        Dim objArraylist As New ArrayList
        Dim objRecordList As New RecordList
        objRecordList.Id = 0 'for all option
        objRecordList.Name = "All"
        objArraylist.Add(objRecordList)

        Manage.CategoryManagement.GetCategoryNamesList(objArraylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objArraylist.Count > 0 Then
            drp_category.DataSource = objArraylist
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"
        End If
    End Sub
#End Region

#Region "Loading EmploymentType"
    ''' <summary>
    ''' String list with a leading "All"; GenerateFilterExpression skips the employment-type clause
    ''' when that entry is selected.
    ''' </summary>
    Private Sub LoadEmployementType()
        Dim objArraylist As New ArrayList
        objArraylist.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(objArraylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_EmploymentType.DataSource = objArraylist
    End Sub
#End Region

#Region "Loading Designation"
    ''' <summary>
    ''' String list with a leading "All", matched against drp_designation.Text when building the
    ''' filter.
    ''' </summary>
    Private Sub LoadDesignation()
        Dim objArraylist As New ArrayList
        objArraylist.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(objArraylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_designation.DataSource = objArraylist
    End Sub
#End Region

#Region "Loading Department"
    ''' <summary>
    ''' No "All" entry here; the multi-select list is treated as "all departments" by loadDefaults
    ''' selecting every item.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim objArraylist As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(objArraylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objArraylist.Count > 0 Then
            lst_Department.DataSource = objArraylist
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If
    End Sub
#End Region

#Region "Loading Status"
    Private Sub LoadStatus()
        ' With only these two entries, the "All" check in GenerateFilterExpression never matches,
        ' so a status clause is always added.
        Dim str() As String = {"Working", "Resigned"}
        drp_status.DataSource = str


    End Sub
#End Region

#Region "Button Click Events"
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        ' Reruns the query with the current text-box filters, which have no change handlers of
        ' their own.
        PopulateDataGrid()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Restores the defaults before the query so the reset filters take effect.
        loadDefaults()
        PopulateDataGrid()
    End Sub


#End Region

#Region "Load Defaults"
    ''' <summary>
    ''' Resets the filters that have no "All" entry: every department selected and both text boxes
    ''' empty.
    ''' </summary>
    Sub loadDefaults()
        Dim i As Integer = 0
        ' Selects each department in turn; with all selected, the DepartmentId In(...) clause
        ' lists every Id.
        While (lst_Department.Items.Count > i)
            lst_Department.SetSelected(i, True)
            i = i + 1
        End While
        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""

        ' Changing this checkbox fires chk_CheckAll_CheckedChanged, which clears every row's Check
        ' cell when it goes from checked to unchecked.
        chk_CheckAll.Checked = False
    End Sub
#End Region

#Region "Load Payslip Details"
    ''' <summary>
    ''' Adds payslip columns to the employee view and fills each employee row either from the stored
    ''' payslip for the selected month or by creating one.
    ''' </summary>
    Private Sub LoadPayslipDetails(ByRef ObjDataView As DataView)
        objError = New ErrorObj
        Dim FilterExpression As String
        Dim i As Integer = 0
        Dim objPayslipDataView As New DataView
        ' Day 1 of the selected month, used to match the payslip's PayslipDate.
        Dim PayslipDate As DateTime = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1")


        ' The employee filter always ends with "EmployeeId >0 ", so appending " and PayslipDate =
        ' #...#" gives a valid expression restricted to the same employees and month.
        FilterExpression = Me.FilterExpression & " and PayslipDate = #" & PayslipDate.ToString("yyyy-MM-dd") & "# "

        Manage.PayslipManagement.GetPayslipListwithFilterExpression(objPayslipDataView, FilterExpression, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim dtPayslip As DataTable = objPayslipDataView.Table
        dtPayslip.PrimaryKey = {objPayslipDataView.Table.Columns("EmployeeId,PayslipRecordId,PayslipDate")}
        ' These columns are added as untyped string columns, so the totals below convert with CDbl
        ' before adding.
        ObjDataView.Table.Columns.Add("Basic")
        ObjDataView.Table.Columns.Add("HRA")
        ObjDataView.Table.Columns.Add("DA")
        ObjDataView.Table.Columns.Add("Conveyance")
        ObjDataView.Table.Columns.Add("TDS")
        ObjDataView.Table.Columns.Add("PF")
        ObjDataView.Table.Columns.Add("PT")
        ObjDataView.Table.Columns.Add("ESIC")
        ObjDataView.Table.Columns.Add("IsFreezed")
        ObjDataView.Table.Columns.Add("PaySlipRecordId")
        ObjDataView.Table.Columns.Add("TotalEarning")
        ObjDataView.Table.Columns.Add("TotalDeduction")
        ObjDataView.Table.Columns.Add("TotalOT")
        ObjDataView.Table.Columns.Add("TotalLOP")
        ObjDataView.Table.Columns.Add("NetSalary")

        ' Walks the employee rows by index; CreatePayslipRecord writes into the same row i.
        While (ObjDataView.Count <> i)
            Dim EmployeeId As Integer = ObjDataView(i)("EmployeeId")
            ' Narrows the month's payslips to this employee; if there are several, only the first
            ' row is used.
            Dim objEmployeeDataView As DataView = New DataView(objPayslipDataView.ToTable(), "EmployeeId=" & EmployeeId, "", DataViewRowState.CurrentRows)
            If objEmployeeDataView.Count > 0 Then
                ObjDataView(i)("Basic") = objEmployeeDataView(0)("Basic")
                ObjDataView(i)("HRA") = objEmployeeDataView(0)("HRA")
                ObjDataView(i)("DA") = objEmployeeDataView(0)("DA")
                ObjDataView(i)("Conveyance") = objEmployeeDataView(0)("Conveyance")
                ObjDataView(i)("TDS") = objEmployeeDataView(0)("TDS")
                ObjDataView(i)("PF") = objEmployeeDataView(0)("PF")
                ObjDataView(i)("PT") = objEmployeeDataView(0)("PT")
                ObjDataView(i)("ESIC") = objEmployeeDataView(0)("ESIC")
                ObjDataView(i)("PaySlipRecordId") = objEmployeeDataView(0)("PaySlipRecordId")
                ObjDataView(i)("IsFreezed") = CBool(objEmployeeDataView(0)("IsFreezed"))
                ObjDataView(i)("TotalOT") = objEmployeeDataView(0)("TotalOT")
                ObjDataView(i)("TotalLOP") = objEmployeeDataView(0)("TotalLOP")
                ' Gross equals the fixed components plus overtime pay, and itemised earnings are
                ' added below. For example, Basic 10000, HRA 4000, DA 1000, Conveyance 500 and
                ' TotalOT 180 give 15680.
                ObjDataView(i)("TotalEarning") = CDbl(ObjDataView(i)("Basic")) + CDbl(ObjDataView(i)("HRA")) + CDbl(ObjDataView(i)("DA")) + CDbl(ObjDataView(i)("Conveyance")) + CDbl(objEmployeeDataView(0)("TotalOT"))
                ' Deductions equal TDS, PF, PT, ESIC and loss-of-pay, and itemised deduction lines
                ' are added below. For example, 0 + 1200 + 200 + 0 + 1750 gives 3150.
                ObjDataView(i)("TotalDeduction") = CDbl(ObjDataView(i)("TDS")) + CDbl(ObjDataView(i)("PF")) + CDbl(ObjDataView(i)("PT")) + CDbl(ObjDataView(i)("ESIC")) + CDbl(objEmployeeDataView(0)("TotalLOP"))
                Dim PaySlipRecordId As Integer = objEmployeeDataView(0)("PaySlipRecordId")
                Dim objEarningDataview As New DataView
                Dim objDeductableDataview As New DataView
                ' Both calls share objError, so a message from the first call is still present
                ' when it is checked after the second.
                Manage.PayslipManagement.GetPaySlipDeductableListByPaySlipId(objDeductableDataview, PaySlipRecordId, objError)
                Manage.PayslipManagement.GetPaySlipEarningListByPaySlipId(objEarningDataview, PaySlipRecordId, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim j As Integer = 0
                While (objEarningDataview.Count > j)
                    ' Adds each itemised earning; a 300 line turns 15680 into 15980.
                    ObjDataView(i)("TotalEarning") = CDbl(ObjDataView(i)("TotalEarning")) + CDbl(objEarningDataview(j)("Amount"))
                    j = j + 1
                End While
                j = 0
                While (objDeductableDataview.Count > j)
                    ObjDataView(i)("TotalDeduction") = CDbl(ObjDataView(i)("TotalDeduction")) + CDbl(objDeductableDataview(j)("Amount"))
                    j = j + 1
                End While
                ' Late-bound subtraction of the two totals; in the example, 15980 - 3150 gives
                ' 12830.
                ObjDataView(i)("NetSalary") = ObjDataView(i)("TotalEarning") - ObjDataView(i)("TotalDeduction")
            Else
                ' No stored payslip exists for this employee and month, so one is computed, saved
                ' and written into row i.
                CreatePayslipRecord(ObjDataView, EmployeeId, i)
            End If
            i = i + 1
        End While
    End Sub
#End Region

#Region "Create PaySlip Record"
    ''' <summary>
    ''' Computes and saves a payslip for one employee and the selected month, adds its earning and
    ''' deduction lines, and fills the view row RowIndex with the results.
    ''' </summary>
    Private Sub CreatePayslipRecord(ByRef ObjDataView As DataView, ByVal EmployeeId As Integer, ByVal RowIndex As Integer)
        Dim objSalaryListDataview As DataView
        Dim objPayslipError As New ErrorObj
        Dim Absentdays As Double
        Dim objPayslip As eTimeTrackLiteLibrary.Data.Master.PaySlip
        Dim OTduration As Integer
        Dim Lwopdays As Double
        Dim SalaryStructureId As Integer
        Dim ObjDateFormat As Utilities.DateFormat
        Dim DateExpression As String
        Dim objFilteredLoansdataview As DataView
        Dim objFilteredreimbursementview As DataView
        Dim ObjReimbursementDetail As eTimeTrackLiteLibrary.Data.Master.EarningDetails
        Dim FilterExpression As String
        Dim objSalaryDataview As DataView
        Dim objEarningDataview As DataView
        Dim objDeductableDataview As DataView
        Dim ObjEarningDetail As eTimeTrackLiteLibrary.Data.Master.EarningDetails
        Dim ObjDeductableDetail As eTimeTrackLiteLibrary.Data.Master.DeductableDetails
        Dim ObjLoanDeductableDetail As eTimeTrackLiteLibrary.Data.Master.DeductableDetails
        ' Day 1 of the selected month, which serves both as the salary-structure cutoff and as the
        ' payslip date.
        Dim PayslipMonth As DateTime = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1")
        Dim DateExpression1 As String
        objSalaryListDataview = New DataView
        ' Only salary structures that take effect on or before the first of the month qualify.
        FilterExpression = " EmployeeId=" & EmployeeId & " and EffectiveDate <= #" & PayslipMonth.ToString("yyyy-MM-dd") & "# "
        Manage.SalaryStructureManagement.GetSalaryStructureListwithFilterExpression(objSalaryListDataview, FilterExpression, objLoginUser.CompanyIdList, objPayslipError)
        If objPayslipError.Message <> "" Then
            MessageBox.Show(objPayslipError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Sorting by EffectiveDate descending puts the latest qualifying structure in row 0.
        objSalaryDataview = New DataView(objSalaryListDataview.ToTable(), "", "Effectivedate desc", DataViewRowState.CurrentRows)
        objPayslip = New eTimeTrackLiteLibrary.Data.Master.PaySlip
        ' Zero marks "no structure", which later skips all earning, deduction, loan and
        ' reimbursement lines.
        SalaryStructureId = 0
        If objSalaryDataview.Count > 0 Then
            SalaryStructureId = objSalaryDataview(0)("SalaryStructureId")
            objPayslip.Basic = objSalaryDataview(0)("Basic")
            objPayslip.HRA = objSalaryDataview(0)("HRA")
            objPayslip.DA = objSalaryDataview(0)("DA")
            objPayslip.Conveyance = objSalaryDataview(0)("Conveyance")
            objPayslip.ESIC = objSalaryDataview(0)("ESIC")
            objPayslip.TDS = objSalaryDataview(0)("TDS")
            objPayslip.ESICEmployerContribution = objSalaryDataview(0)("ESICEmployerContribution")
            objPayslip.PFEmployerContribution = objSalaryDataview(0)("PFEmployerContribution")
            objPayslip.PF = objSalaryDataview(0)("PF")
            objPayslip.PT = objSalaryDataview(0)("PT")
            objPayslip.OTPerHour = CDbl(objSalaryDataview(0)("OTPerHour"))
            objPayslip.LOPPerDay = CDbl(objSalaryDataview(0)("LOP"))
        Else
            ' Without a structure every amount is zero, so the payslip is saved with only zeros.
            objPayslip.Basic = 0
            objPayslip.HRA = 0
            objPayslip.DA = 0
            objPayslip.Conveyance = 0
            objPayslip.ESIC = 0
            objPayslip.TDS = 0
            objPayslip.PF = 0
            objPayslip.PT = 0
            objPayslip.OTPerHour = 0
            objPayslip.AbsentDays = 0
            objPayslip.LOPPerDay = 0
        End If
        Absentdays = 0
        OTduration = 0
        Lwopdays = 0
        ' Fills the three ByRef totals from the month's attendance, or sets AttendanceErrorFlag on
        ' failure.
        getAttendancedata(EmployeeId, Absentdays, OTduration, Lwopdays)
        ' Stops before AddPayslip so that no payslip is stored with incomplete attendance figures.
        If AttendanceErrorFlag Then
            Exit Sub
        End If
        ObjDateFormat = New Utilities.DateFormat()
        ' Stores the overtime minutes in the display format produced by DateFormat.
        objPayslip.OTHours = ObjDateFormat.ConvertMinuteToProperFormat(OTduration)
        objPayslip.IsFreezed = False
        objPayslip.AbsentDays = Absentdays
        objPayslip.LWOPDays = Lwopdays
        ' Overtime minutes times the hourly rate divided by 60. For example, 90 minutes at 120 per
        ' hour gives 90 * 2 = 180.
        objPayslip.TotalOT = OTduration * (objPayslip.OTPerHour / 60)
        ' Absent days and leave-without-pay days are both charged at the per-day LOP rate. For
        ' example, (2 + 1.5) * 500 gives 1750.
        objPayslip.TotalLOP = (Absentdays + Lwopdays) * objPayslip.LOPPerDay
        ObjDataView(RowIndex)("TotalOT") = objPayslip.TotalOT
        ObjDataView(RowIndex)("TotalLOP") = objPayslip.TotalLOP
        ' Same gross formula as LoadPayslipDetails; the itemised lines below add to it.
        ObjDataView(RowIndex)("TotalEarning") = CDbl(objPayslip.Basic) + CDbl(objPayslip.HRA) + CDbl(objPayslip.DA) + CDbl(objPayslip.Conveyance) + CDbl(objPayslip.TotalOT)
        ObjDataView(RowIndex)("TotalDeduction") = CDbl(objPayslip.TDS) + CDbl(objPayslip.PF) + CDbl(objPayslip.PT) + CDbl(objPayslip.ESIC) + CDbl(objPayslip.TotalLOP)
        objPayslip.PaySlipDate = PayslipMonth.ToString("yyyy-MM-dd")
        objPayslip.EmployeeId = EmployeeId
        ' The detail rows below take objPayslip.PaySlipRecordId after this call, so they depend on
        ' the save having set it.
        Manage.PayslipManagement.AddPayslip(objPayslip, objPayslipError)
        If objPayslipError.Message = "" Then
            objEarningDataview = New DataView
            objDeductableDataview = New DataView
            ' Structure-based earnings and deductions, loan repayments and reimbursements are
            ' added only when a salary structure was found.
            If SalaryStructureId <> 0 Then
                Manage.SalaryStructureManagement.GetSalaryEarningListBySalaryStructureId(objEarningDataview, SalaryStructureId, objPayslipError)
                Manage.SalaryStructureManagement.GetSalaryDeductableListBySalaryStructureId(objDeductableDataview, SalaryStructureId, objPayslipError)
                If objPayslipError.Message <> "" Then
                    MessageBox.Show(objPayslipError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim i As Integer = 0
                ' Copies each structure earning into the payslip and adds its amount to the row's
                ' gross.
                While (objEarningDataview.Count > i)
                    ObjEarningDetail = New eTimeTrackLiteLibrary.Data.Master.EarningDetails
                    ObjEarningDetail.PaySlipRecordId = objPayslip.PaySlipRecordId
                    ObjEarningDetail.Amount = objEarningDataview(i)("Amount")
                    ObjEarningDetail.Remarks = objEarningDataview(i)("Remarks")
                    ObjEarningDetail.EarningType = objEarningDataview(i)("EarningType")
                    Manage.PayslipManagement.AddPaySlipEarning(ObjEarningDetail, objPayslipError)
                    If objPayslipError.Message <> "" Then
                        MessageBox.Show(objPayslipError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ObjDataView(RowIndex)("TotalEarning") = CDbl(ObjDataView(RowIndex)("TotalEarning")) + CDbl(objEarningDataview(i)("Amount"))
                    i = i + 1
                End While
                i = 0
                ' Copies each structure deduction into the payslip and adds its amount to the
                ' row's total deduction.
                While (objDeductableDataview.Count > i)
                    ObjDeductableDetail = New eTimeTrackLiteLibrary.Data.Master.DeductableDetails
                    ObjDeductableDetail.PaySlipRecordId = objPayslip.PaySlipRecordId
                    ObjDeductableDetail.Amount = objDeductableDataview(i)("Amount")
                    ObjDeductableDetail.Remarks = objDeductableDataview(i)("Remarks")
                    ObjDeductableDetail.DeductionType = objDeductableDataview(i)("DeductionType")
                    Manage.PayslipManagement.AddPaySlipDeductable(ObjDeductableDetail, objPayslipError)
                    If objPayslipError.Message <> "" Then
                        MessageBox.Show(objPayslipError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ObjDataView(RowIndex)("TotalDeduction") = CDbl(ObjDataView(RowIndex)("TotalDeduction")) + CDbl(objDeductableDataview(i)("Amount"))
                    i = i + 1
                End While
                objFilteredLoansdataview = New DataView
                ' Matches loan repayments by month and year number compared as text, for example
                ' RepaymentMonth='3'.
                DateExpression = "EmployeeId=" & EmployeeId & " and RepaymentMonth='" & PayslipMonth.Month & "' and RepaymentYear= '" & PayslipMonth.Year & "'"
                Manage.LoanRepaymentManagement.GetLoanRepaymentsWithFilterExpression(objFilteredLoansdataview, DateExpression, objPayslipError)
                If objFilteredLoansdataview.Count > 0 Then
                    i = 0
                    While (objFilteredLoansdataview.Count > i)
                        ' Only repayments flagged for automatic deduction become payslip
                        ' deductions.
                        If objFilteredLoansdataview(i)("IsAutoDeduct") Then
                            ObjLoanDeductableDetail = New eTimeTrackLiteLibrary.Data.Master.DeductableDetails
                            ObjLoanDeductableDetail.PaySlipRecordId = objPayslip.PaySlipRecordId
                            ObjLoanDeductableDetail.Amount = objFilteredLoansdataview(i)("TotalAmount")
                            ObjLoanDeductableDetail.Remarks = objFilteredLoansdataview(i)("Remarks")
                            ObjLoanDeductableDetail.DeductionType = objFilteredLoansdataview(i)("LoanType")
                            Manage.PayslipManagement.AddPaySlipDeductable(ObjLoanDeductableDetail, objPayslipError)
                            ObjDataView(RowIndex)("TotalDeduction") = CDbl(ObjDataView(RowIndex)("TotalDeduction")) + CDbl(objFilteredLoansdataview(i)("TotalAmount"))
                        End If
                        i = i + 1
                    End While
                End If
                objFilteredreimbursementview = New DataView
                ' Reimbursements dated from day 1 of the selected month up to, but not including,
                ' day 1 of the next month.
                DateExpression1 = "EmployeeId=" & EmployeeId & " and ReimbursementDate>= #" & PayslipMonth.ToString("yyyy-MM-dd") & "# and ReimbursementDate < #" & DateAdd(DateInterval.Month, 1, PayslipMonth).ToString("yyyy-MM-dd") & "#"
                Manage.ReimbursementManagement.GetReimbursementList(objFilteredreimbursementview, DateExpression1, objLoginUser.CompanyIdList, objPayslipError)
                If objFilteredreimbursementview.Count > 0 Then
                    i = 0
                    While (objFilteredreimbursementview.Count > i)
                        ' Only approved reimbursements are added, each as an earning line whose
                        ' type is the reimbursement reason.
                        If objFilteredreimbursementview(i)("IsApproved") Then
                            ObjReimbursementDetail = New eTimeTrackLiteLibrary.Data.Master.EarningDetails
                            ObjReimbursementDetail.PaySlipRecordId = objPayslip.PaySlipRecordId
                            ObjReimbursementDetail.Amount = objFilteredreimbursementview(i)("ReimbursementAmount")
                            ObjReimbursementDetail.Remarks = objFilteredreimbursementview(i)("Remarks")
                            ObjReimbursementDetail.EarningType = objFilteredreimbursementview(i)("ReimbursementReason")
                            Manage.PayslipManagement.AddPaySlipEarning(ObjReimbursementDetail, objPayslipError)
                            ObjDataView(RowIndex)("TotalEarning") = CDbl(ObjDataView(RowIndex)("TotalEarning")) + CDbl(objFilteredreimbursementview(i)("ReimbursementAmount"))
                        End If
                        i = i + 1
                    End While
                End If
            End If
            ' The fixed components are written to the row here so the grid shows the values just
            ' saved.
            ObjDataView(RowIndex)("Basic") = objPayslip.Basic
            ObjDataView(RowIndex)("HRA") = objPayslip.HRA
            ObjDataView(RowIndex)("DA") = objPayslip.DA
            ObjDataView(RowIndex)("Conveyance") = objPayslip.Conveyance
            ObjDataView(RowIndex)("TDS") = objPayslip.TDS
            ObjDataView(RowIndex)("PF") = objPayslip.PF
            ObjDataView(RowIndex)("PT") = objPayslip.PT
            ObjDataView(RowIndex)("ESIC") = objPayslip.ESIC
            ObjDataView(RowIndex)("PaySlipRecordId") = objPayslip.PaySlipRecordId
            ' Net pay is gross minus deductions, after every itemised, loan and reimbursement
            ' amount has been added.
            ObjDataView(RowIndex)("NetSalary") = ObjDataView(RowIndex)("TotalEarning") - ObjDataView(RowIndex)("TotalDeduction")
            ' A newly created payslip always starts unfrozen.
            ObjDataView(RowIndex)("IsFreezed") = False
        Else
            ' The payslip could not be saved, so no detail lines are added and the row keeps only
            ' the totals set above.
            MessageBox.Show(objPayslipError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub
#End Region

#Region "Form FilterExpression"
    ''' <summary>
    ''' Appends one clause, ending in " and ", for each active filter and closes the chain with
    ''' "EmployeeId &gt;0"; it adds to the FilterExpression field rather than starting empty.
    ''' </summary>
    Public Function GenerateFilterExpression() As String


        ' When exact match is off, the code is matched as a substring; otherwise the trimmed code
        ' must match exactly. Single quotes are doubled in both cases so the literal stays intact.
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
            End If
        End If
        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If

        If lst_Department.SelectedItems.Count <> 0 Then
            Dim i As Integer = 0
            Dim str As String = ""
            While (lst_Department.SelectedItems.Count > i)
                ' Each selected item is a RecordList, so its Id is collected.
                str = str & "" & DirectCast(lst_Department.SelectedItems(i), RecordList).Id & ","
                i = i + 1
            End While
            ' Drops the trailing comma, so selected Ids 3 and 5 give "3,5," and then "3,5".
            str = str.Substring(0, str.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & str & ") and "
        End If

        ' A value of 0 is the "All" entry added by LoadCompany.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  CategoryId= " & drp_category.SelectedValue & " and "
        End If

        ' Compares with the selected string; the status value is not quote-escaped, which works
        ' here because it comes only from the fixed list.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" & drp_status.SelectedItem & "' And "
        End If

        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" & Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") & "' And "
        End If

        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" & drp_designation.Text.Replace("'", "''") & "' And "
        End If

        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" & drp_Location.Text.Replace("'", "''") & "' And "
        End If

        ' The employee must have joined on or before day 1 of the month and leave on or after it
        ' to appear.
        Dim PayslipMonth As DateTime = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1")

        FilterExpression = FilterExpression & "DOJ <= #" & PayslipMonth.ToString("yyyy-MM-dd") & "# and DOR >= #" & PayslipMonth.ToString("yyyy-MM-dd") & "# and "

        ' This always-present final term absorbs the trailing " and " left by every clause above,
        ' so the expression is valid whichever filters are set.
        FilterExpression = FilterExpression & " EmployeeId >0 "

        Return FilterExpression
    End Function
#End Region

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    ''' <summary>
    ''' Opens the payslip editor for the first selected grid row and refreshes the grid if the
    ''' editor reports changes.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        If dg_EmployeePayslip.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim objaddPayslipform As New frmAddPaySlip
        objaddPayslipform.objPayslip.PaySlipRecordId = dg_EmployeePayslip.SelectedRows(0).Cells("PaySlipRecordId").Value
        objaddPayslipform.objPayslip.EmployeeId = dg_EmployeePayslip.SelectedRows(0).Cells("Id").Value
        objaddPayslipform.lbl_EmployeeId.Text = CInt(dg_EmployeePayslip.SelectedRows(0).Cells("Id").Value)
        objaddPayslipform.txt_Employee.Text = dg_EmployeePayslip.SelectedRows(0).Cells("EmployeeCode").Value & ":" & dg_EmployeePayslip.SelectedRows(0).Cells("EmployeeName").Value
        ' Puts the selected month's first day into the editor's date picker.
        objaddPayslipform.dtp_Effectivedate.Value = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1")
        objaddPayslipform.ShowDialog()

        If objaddPayslipform.IsDirty Then
            PopulateDataGrid()
            ' Reselects the edited employee's row after the refresh rebuilt the grid.
            Utilities.CommonFunctions.SelectItemRowInDatagrid(dg_EmployeePayslip, objaddPayslipform.objPayslip.EmployeeId)
            dg_EmployeePayslip.Select()
        End If

    End Sub

    ''' <summary>
    ''' Toggles a row's Check cell between 1 and 0 when that column is clicked; clicks that cannot
    ''' be handled, such as on a header with RowIndex -1, are caught and ignored.
    ''' </summary>
    Private Sub dg_EmployeePayslip_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeePayslip.CellClick
        Try
            'save check value when checkbox is clicked.
            If e.ColumnIndex = dg_EmployeePayslip.Columns.Item("Check").Index Then

                'If checkbox is checked, check value set to true.
                'If checkbox is unchecked, check vlaue is set to false.
                If dg_EmployeePayslip.Rows(e.RowIndex).Cells("Check").Value = 0 Then
                    dg_EmployeePayslip.Rows(e.RowIndex).Cells("Check").Value = 1
                Else
                    dg_EmployeePayslip.Rows(e.RowIndex).Cells("Check").Value = 0
                End If

            End If

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Sets every row's Check cell to 1 or 0 to match the checkbox.
    ''' </summary>
    Private Sub chk_CheckAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_CheckAll.CheckedChanged
        If chk_CheckAll.Checked = True Then
            Dim i As Integer = 0
            While (dg_EmployeePayslip.Rows.Count <> i)
                dg_EmployeePayslip.Rows(i).Cells("Check").Value = 1
                i = i + 1
            End While
        Else
            Dim j As Integer = 0
            While (dg_EmployeePayslip.Rows.Count <> j)
                dg_EmployeePayslip.Rows(j).Cells("Check").Value = 0
                j = j + 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Checked rows switch the menu to bulk mode: when any row is checked, Edit is disabled and
    ''' Freeze and Unfreeze are enabled; when none is checked, the opposite applies.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim i As Integer = 0
        Dim IsEnabled As Boolean = True
        While (dg_EmployeePayslip.Rows.Count > i)
            If CInt(dg_EmployeePayslip.Rows(i).Cells("Check").Value) = 1 Then
                IsEnabled = False
                ' One checked row is enough to decide, so the scan stops there.
                Exit While

            End If
            i = i + 1
        End While

        If IsEnabled = True Then
            EditToolStripMenuItem.Enabled = True
            FreezedToolStripMenuItem.Enabled = False
            UnFreezedToolStripMenuItem.Enabled = False
        Else
            EditToolStripMenuItem.Enabled = False
            FreezedToolStripMenuItem.Enabled = True
            UnFreezedToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reloading the defaults clears the check marks and filters, and the grid is then rebuilt to
    ''' show the new frozen state.
    ''' </summary>
    Private Sub FreezedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreezedToolStripMenuItem.Click
        UpdatepaySlipFreezedStatus(True)
        loadDefaults()
        PopulateDataGrid()

    End Sub

    Private Sub UnFreezedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnFreezedToolStripMenuItem.Click

        UpdatepaySlipFreezedStatus(False)
        loadDefaults()
        PopulateDataGrid()
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of the checked rows' payslip record Ids and sends it with the
    ''' new frozen status in a single call.
    ''' </summary>
    Private Sub UpdatepaySlipFreezedStatus(ByRef Status As Boolean)
        Dim i As Integer
        Dim Ids As String = ""
        i = 0
        While (dg_EmployeePayslip.Rows.Count > i)
            If CInt(dg_EmployeePayslip.Rows(i).Cells("Check").Value) = 1 Then
                ' The first Id is added without a comma; for checked records 12 and 15 the list
                ' becomes "12,15".
                If Ids = "" Then
                    Ids = CInt(dg_EmployeePayslip.Rows(i).Cells("PaySlipRecordId").Value)
                Else
                    Ids = Ids & "," & CInt(dg_EmployeePayslip.Rows(i).Cells("PaySlipRecordId").Value)
                End If
            End If
            i = i + 1
        End While
        objError = New ErrorObj
        ' Called even when no row is checked, in which case Ids is an empty string.
        Manage.PayslipManagement.UpdatePayslipStatus(Status, Ids, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Totals the selected month's attendance for one employee: absent days, overtime minutes, and
    ''' leave days whose leave type is marked Absent.
    ''' </summary>
    Private Sub getAttendancedata(ByVal EmployeeId As Integer, ByRef Absentdays As Double, ByRef OTDuration As Integer, ByRef LWoPDays As Double)
        Dim i As Integer = 0
        Dim objAttendanceError As New ErrorObj()
        Dim DateExpression As String
        Dim objdataview As DataView
        Dim objLeaveType As eTimeTrackLiteLibrary.Data.Master.LeaveType
        Dim leavestartDate As DateTime
        Dim EndDate As DateTime
        AttendanceErrorFlag = False
        ' The ByRef totals are reset so a caller's earlier values never leak into the sums.
        Absentdays = 0
        OTDuration = 0
        LWoPDays = 0
        Dim Fromdate As Date = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1")
        ' Last day of the month, found by adding a month and subtracting a day. For example, day 1
        ' of February in a non-leap year gives day 1 of March and then February 28.
        Dim Todate As Date = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, Fromdate))
        ' For the current month the range ends today, so days that have not happened yet are not
        ' counted.
        If DateTime.Compare(Todate, Now.ToString("yyyy-MM-dd")) > 0 Then
            Todate = Now.ToString("yyyy-MM-dd") 'For current month
        End If
        objdataview = New DataView
        DateExpression = ""
        DateExpression = "EmployeeId=" & EmployeeId
        Manage.AttendenceManagement.GetEmployeeAttendenceDetails(Fromdate, Todate, objdataview, objLoginUser.CompanyIdList, DateExpression, objLoginUser.AccessInvisible, objAttendanceError)
        If objAttendanceError.Message <> "" Then
            MessageBox.Show(objAttendanceError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AttendanceErrorFlag = True
            Exit Sub
        End If

        While (objdataview.Count <> i)
            ' Only leave days look up their leave type; a type marked "Absent" adds its
            ' LeaveDuration to the leave-without-pay days.
            If objdataview(i)("IsonLeave") Then
                objLeaveType = New eTimeTrackLiteLibrary.Data.Master.LeaveType
                objLeaveType.LeaveTypeId = objdataview(i)("LeaveTypeId")
                Manage.LeaveTypeManagement.GetLeaveTypeDetailsById(objLeaveType, objAttendanceError)
                If objAttendanceError.Message <> "" Then
                    MessageBox.Show(objAttendanceError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    AttendanceErrorFlag = True
                    Exit Sub
                End If
                If objLeaveType.MarkedAs = "Absent" Then

                    LWoPDays = LWoPDays + CDbl(objdataview(i)("LeaveDuration"))
                End If
            End If
            ' Absent and overtime values are summed for every day, whether or not it is a leave
            ' day.
            Absentdays = Absentdays + CDbl(objdataview(i)("Absent"))
            OTDuration = OTDuration + CInt(objdataview(i)("overTime"))
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' Shows frozen payslip rows in red, and keeps them red when selected.
    ''' </summary>
    Private Sub dg_EmployeePayslip_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg_EmployeePayslip.CellFormatting

        Dim i As Integer = e.RowIndex
        If CBool(dg_EmployeePayslip.Rows(i).Cells("IsFreezed").Value) Then
            dg_EmployeePayslip.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            dg_EmployeePayslip.Rows(i).DefaultCellStyle.SelectionForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Deletes and recreates the payslip of each checked, unfrozen row, then reloads the grid.
    ''' </summary>
    Private Sub btn_recalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_recalculate.Click
        Dim i As Integer
        ' This local ErrorObj hides the form-level objError inside this handler.
        Dim objError As New ErrorObj

        i = 0
        While (dg_EmployeePayslip.Rows.Count > i)
            ' Frozen payslips are skipped even when checked.
            If CInt(dg_EmployeePayslip.Rows(i).Cells("Check").Value) = 1 And Not CBool(dg_EmployeePayslip.Rows(i).Cells("IsFreezed").Value) Then
                Dim EmployeeId As Integer
                Dim RecordId As Integer = dg_EmployeePayslip.Rows(i).Cells("PaySlipRecordId").Value
                EmployeeId = dg_EmployeePayslip.Rows(i).Cells("Id").Value
                Manage.PayslipManagement.DeletePayslip(RecordId, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Writes the new figures into objGridDataview row i, which relies on the grid rows
                ' being in the same order as that view.
                CreatePayslipRecord(objGridDataview, EmployeeId, i)
            End If
            i = i + 1
        End While

        chk_CheckAll.Checked = False
        MessageBox.Show("Payslip details Recalculated successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Rebuilds the grid from stored data so it shows the recreated payslips and their new
        ' record Ids.
        PopulateDataGrid()

    End Sub

    ''' <summary>
    ''' Changing the year or month reloads the grid, and missing payslips for the newly chosen month
    ''' are created during that reload.
    ''' </summary>
    Private Sub drp_Year_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Year.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_Month_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Month.SelectedIndexChanged
        PopulateDataGrid()
    End Sub
End Class
