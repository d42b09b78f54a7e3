' Lists the employees that match a set of filter controls for a chosen month and year, and shows
' each one's payslip figures in a grid. For any listed employee with no payslip for that month, it
' works one out and saves it on the spot. Form Load fills every filter control and then allows
' grid refreshes; after that, each filter change, the Filter and Reset buttons, and the month and
' year combos rebuild the filter string and reload the grid. PopulateDataGrid fetches the
' employees, LoadPayslipDetails adds payslip columns and fills them from stored payslips, and
' CreatePayslipRecord builds missing payslips from the latest salary structure, the month's
' attendance, auto-deducted loan repayments and approved reimbursements. Context-menu actions edit
' one payslip or freeze and unfreeze the checked ones, and Recalculate deletes and rebuilds the
' checked payslips that are not frozen.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Utilities
Public Class frmEmployeePayslip
    ''' <summary>
    ''' Error holder shared across the form. Several methods replace it with a fresh instance before
    ''' a library call, and every caller treats a non-empty Message as a failure.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' Row filter built by GenerateFilterExpression. LoadPayslipDetails reads it afterwards to
    ''' filter payslips, so it must already hold the current employee filter before that call.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Form Load has bound every combo. Binding a combo's DataSource raises its
    ''' SelectedIndexChanged handler, and this flag turns those early PopulateDataGrid calls into
    ''' no-ops.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterFlag As Boolean = False
    Dim AscDssc As String = " Asc"
    ''' <summary>
    ''' Set by getAttendancedata when an attendance or leave-type lookup fails, so
    ''' CreatePayslipRecord can stop without saving a payslip. The error message has already been
    ''' shown by then.
    ''' </summary>
    Dim AttendanceErrorFlag As Boolean = False
    ''' <summary>
    ''' Employee rows currently bound to the grid. LoadPayslipDetails adds payslip columns to its
    ''' table, and Recalculate writes rebuilt figures into it by grid row index.
    ''' </summary>
    Dim objdataview As New DataView

#Region "Form Events"
    ''' <summary>
    ''' Fills every filter control before the first grid load, because GenerateFilterExpression
    ''' reads all of them and loadDefaults needs the department list already bound.
    ''' </summary>
    Private Sub frmEmployeePayslip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dg_EmployeePayslip.AutoGenerateColumns = False
        LoadMonth()
        LoadYear()
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        LoadDesignation()
        LoadLocation()
        LoadEmployementType()
        loadDefaults()
        ' Grid refreshes are enabled only here, once all combos and defaults are in place, so the
        ' first query runs once with complete filter values.
        InitialgridCallFlag = True
        PopulateDataGrid()
    End Sub
#End Region
#Region "Datagrid Method"
    ''' <summary>
    ''' Rebuilds the filter and queries employees within the user's company list. It then adds
    ''' payslip figures for the selected month to each row and binds the result. On a query error
    ''' the message is shown and the grid keeps its previous data.
    ''' </summary>
    Public Sub PopulateDataGrid()
        If InitialgridCallFlag = True Then
            objError = New Data.Common.ErrorObj
            ' Cleared first because GenerateFilterExpression appends to this field instead of
            ' starting fresh. Without the reset, clauses from earlier calls would pile up.
            FilterExpression = ""


            FilterExpression = GenerateFilterExpression()

            EmployeeManagement.GetEmployeeDetailsWithFilterExperession(objdataview, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                ' Payslip columns are added and filled before binding. The grid has
                ' AutoGenerateColumns off, so only its designed columns show these values.
                LoadPayslipDetails(objdataview)
                dg_EmployeePayslip.DataSource = objdataview
                Dim RowCount As Integer = 0
                lbl_TotalRecords.Text = " Total Records :  " & objdataview.Count
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Offers All plus the locations found on employee records. GenerateFilterExpression adds no
    ''' location clause while the combo text is All.
    ''' </summary>
    Private Sub LoadLocation()
        Dim LocationList As ArrayList
        objError = New Data.Common.ErrorObj
        LocationList = New ArrayList
        LocationList.Add("All")
        EmployeeManagement.GetLocationFromEmployee(LocationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = LocationList
        End If
    End Sub
#Region "Filter Combos"
    Public Sub LoadMonth()
        CommonFunctions.LoadMonthsDropDown(drp_Month)
    End Sub
    Public Sub LoadYear()
        CommonFunctions.LoadYearsDropDown(drp_Year)
    End Sub

    ''' <summary>
    ''' The leading entry has Id 0, which GenerateFilterExpression treats as no company filter. The
    ''' remaining names are limited by the user's company list and invisible-access setting.
    ''' </summary>
    Private Sub LoadCompany()
        Dim CompanyNameList As ArrayList
        CompanyNameList = New ArrayList
        Dim obj As New Data.Common.RecordList
        obj.Id = 0
        obj.Name = "All"
        CompanyNameList.Add(obj)
        CompanyManagement.GetCompanyNamesList(CompanyNameList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CompanyNameList.Count > 0 Then
                drp_Company.DataSource = CompanyNameList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the company list: an Id 0 All entry, then category names, so Id 0 means no
    ''' category clause.
    ''' </summary>
    Private Sub LoadCategory()
        Dim CatNameList As ArrayList
        CatNameList = New ArrayList
        Dim obj As New Data.Common.RecordList
        obj.Id = 0
        obj.Name = "All"
        CatNameList.Add(obj)
        CategoryManagement.GetCategoryNamesList(CatNameList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CatNameList.Count > 0 Then
                drp_category.DataSource = CatNameList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Employment types come from employee records, after an All entry that
    ''' GenerateFilterExpression skips.
    ''' </summary>
    Private Sub LoadEmployementType()
        Dim EmployeeTypeList As ArrayList
        EmployeeTypeList = New ArrayList
        EmployeeTypeList.Add("All")
        EmployeeManagement.GetEmployeementTypeFromEmployee(EmployeeTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmployeeTypeList
        End If
    End Sub
    ''' <summary>
    ''' Designations come from employee records; the All entry adds no designation clause.
    ''' </summary>
    Private Sub LoadDesignation()
        Dim EmployeeDesignationList As ArrayList
        EmployeeDesignationList = New ArrayList
        EmployeeDesignationList.Add("All")
        EmployeeManagement.GetDesignationFromEmployee(EmployeeDesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = EmployeeDesignationList
        End If
    End Sub


    ''' <summary>
    ''' No All entry is added here. Instead, loadDefaults selects every department, and an empty
    ''' selection drops the department clause altogether.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim DepartmentNameList As ArrayList
        DepartmentNameList = New ArrayList
        DepartmentManagement.GetDepartmentNamesList(DepartmentNameList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentNameList.Count > 0 Then
                lst_Department.DataSource = DepartmentNameList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"

            End If
        End If
    End Sub
    ''' <summary>
    ''' Only Working and Resigned are offered, so the status clause in GenerateFilterExpression is
    ''' added whenever an item is selected.
    ''' </summary>
    Private Sub LoadStatus()
        Dim StatusList() As String = {"Working", "Resigned"}
        drp_status.DataSource = StatusList

    End Sub

#End Region
#Region "Common Filter Event"
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDataGrid()
    End Sub
    ''' <summary>
    ''' Restores the department selection, the text boxes and the check-all box, then reloads. The
    ''' combo filters keep their current choices.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click

        loadDefaults()
        PopulateDataGrid()
    End Sub

    Sub loadDefaults()

        ' Selecting every department gives a DepartmentId In(...) clause that lists them all.
        For index = 0 To lst_Department.Items.Count - 1
            lst_Department.SetSelected(index, True)
        Next


        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""

        ' If the box was checked, unchecking it runs chk_CheckAll_CheckedChanged, which clears the
        ' Check cell of every grid row.
        chk_CheckAll.Checked = False
    End Sub
#End Region
#Region "Load Custom Data"
    ''' <summary>
    ''' Adds payslip columns to the employee table and fills them row by row. A stored payslip for
    ''' the month is copied and totalled; an employee with none gets one built and saved by
    ''' CreatePayslipRecord.
    ''' </summary>
    Private Sub LoadPayslipDetails(ByRef ObjDataView As DataView)
        objError = New Data.Common.ErrorObj
        Dim filterExperession As String
        Dim index As Integer = 0
        Dim PayslipDatatable As New DataView
        ' Joins year, month and day 1 with spaces and parses the result under the current culture,
        ' giving the first day of the selected month.
        Dim dateStrings As DateTime = CType(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1", DateTime)
        ' Reuses the employee clauses already in FilterExpression and adds an exact match on the
        ' first day of the month, so only that month's payslips come back.
        filterExperession = FilterExpression & " and PayslipDate = #" & dateStrings.ToString("yyyy-MM-dd") & "# "
        PayslipManagement.GetPayslipListwithFilterExpression(PayslipDatatable, filterExperession, objLoginUser.CompanyIdList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        PayslipDatatable.Table.PrimaryKey = New DataColumn() {PayslipDatatable.Table.Columns("EmployeeId,PayslipRecordId,PayslipDate")}
        ' Fifteen columns are added with the default String type, so every value stored below is
        ' held as text, and the grid binds to them by name.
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
        ' Walks every employee row by index until the count is reached. Each row is either copied
        ' from a stored payslip or filled by CreatePayslipRecord, which writes the same columns.
        While ObjDataView.Count <> index
            Dim EmployeeId As Integer = CType(ObjDataView.Item(index)("EmployeeId"), Integer)
            ' Filters a copy of the payslip list to this employee; if there are several matches,
            ' only the first is used.
            Dim objDv As New DataView(PayslipDatatable.ToTable, "EmployeeId=" & EmployeeId, "", DataViewRowState.CurrentRows)
            If objDv.Count > 0 Then
                ObjDataView.Item(index)("Basic") = objDv.Item(0)("Basic")
                ObjDataView.Item(index)("HRA") = objDv.Item(0)("HRA")
                ObjDataView.Item(index)("DA") = objDv.Item(0)("DA")
                ObjDataView.Item(index)("Conveyance") = objDv.Item(0)("Conveyance")
                ObjDataView.Item(index)("TDS") = objDv.Item(0)("TDS")
                ObjDataView.Item(index)("PF") = objDv.Item(0)("PF")
                ObjDataView.Item(index)("PT") = objDv.Item(0)("PT")
                ObjDataView.Item(index)("ESIC") = objDv.Item(0)("ESIC")
                ObjDataView.Item(index)("PaySlipRecordId") = objDv.Item(0)("PaySlipRecordId")
                ObjDataView.Item(index)("IsFreezed") = CType(objDv.Item(0)("IsFreezed"), Boolean)
                ObjDataView.Item(index)("TotalOT") = objDv.Item(0)("TotalOT")
                ObjDataView.Item(index)("TotalLOP") = objDv.Item(0)("TotalLOP")

                ' Fixed earnings plus overtime pay, for example 10000 + 4000 + 1000 + 500 + 300 =
                ' 15800.
                ObjDataView.Item(index)("TotalEarning") = CType(ObjDataView.Item(index)("Basic"), Double) + CType(ObjDataView.Item(index)("HRA"), Double) + CType(ObjDataView.Item(index)("DA"), Double) + CType(ObjDataView.Item(index)("Conveyance"), Double) + CType(objDv.Item(0)("TotalOT"), Double)
                ' Fixed deductions plus loss of pay, for example 500 + 1620 + 200 + 0 + 960.99 =
                ' 3280.99.
                ObjDataView.Item(index)("TotalDeduction") = CType(ObjDataView.Item(index)("TDS"), Double) + CType(ObjDataView.Item(index)("PF"), Double) + CType(ObjDataView.Item(index)("PT"), Double) + CType(ObjDataView.Item(index)("ESIC"), Double) + CType(objDv.Item(0)("TotalLOP"), Double)


                ' Extra earning and deduction rows stored against this payslip are added on top of
                ' the fixed components.
                Dim PaySlipId As Integer = CType(objDv.Item(0)("PaySlipRecordId"), Integer)
                Dim Earningdv As New DataView
                Dim Deductableiddv As New DataView()
                PayslipManagement.GetPaySlipDeductableListByPaySlipId(Deductableiddv, PaySlipId, objError)
                PayslipManagement.GetPaySlipEarningListByPaySlipId(Earningdv, PaySlipId, objError)
                ' An error here ends the whole load, so later employee rows are left without
                ' payslip values.
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim indexDeduction As Integer = 0
                While Earningdv.Count > indexDeduction
                    ' Each extra earning is added to the running total, and the total is rounded
                    ' to two decimals after every addition.
                    ObjDataView.Item(index)("TotalEarning") = Math.Round(CType(ObjDataView.Item(index)("TotalEarning"), Double) + CType(Earningdv.Item(indexDeduction)("Amount"), Double), 2)
                    indexDeduction += 1
                End While
                indexDeduction = 0
                While Deductableiddv.Count > indexDeduction
                    ObjDataView.Item(index)("TotalDeduction") = Math.Round(CType(ObjDataView.Item(index)("TotalDeduction"), Double) + CType(Deductableiddv.Item(indexDeduction)("Amount"), Double), 2)
                    indexDeduction += 1
                End While
                ' Both totals are String column values; the subtraction converts them to numbers,
                ' for example 15800 - 3280.99 = 12519.01.
                ObjDataView.Item(index)("NetSalary") = ObjDataView.Item(index)("TotalEarning") - ObjDataView.Item(index)("TotalDeduction")
            Else
                CreatePayslipRecord(ObjDataView, EmployeeId, index)
            End If
            index += 1
        End While
    End Sub
#End Region
    ''' <summary>
    ''' Builds a payslip for one employee and month. It takes the latest salary structure, adjusts
    ''' it for the month's attendance and saves it. It then saves detail rows for structure earnings
    ''' and deductions, auto-deducted loans and approved reimbursements, and writes every figure
    ''' into the given view row.
    ''' </summary>
    Private Sub CreatePayslipRecord(ByRef ObjDataView As DataView, ByVal EmployeeId As Integer, ByVal RowIndex As Integer)
        ' A local error holder hides the form's field, so failures here never leave objError set
        ' for the caller's checks.
        Dim objError As New Data.Common.ErrorObj
        Dim dateformat As Utilities.DateFormat
        Dim objPayslip As Data.Master.PaySlip
        Dim SalaryStructureId As Integer = 0
        Dim Dateselected As DateTime = CType(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1", DateTime)
        Dim SalaryStructureList As New DataView
        ' Keeps this employee's structures that took effect on or before the first day of the
        ' selected month.
        Dim filterExpression As String = " EmployeeId=" & EmployeeId & " and EffectiveDate <= #" & Dateselected.ToString("yyyy-MM-dd") & "# "
        Dim AbsentDays As Double = 0
        Dim OTDuration As Integer = 0
        Dim LWoPDays As Double = 0
        SalaryStructureManagement.GetSalaryStructureListwithFilterExpression(SalaryStructureList, filterExpression, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Sorted newest first, so item 0 is the structure in force for the month.
        Dim SalaryStructuredv As New DataView(SalaryStructureList.ToTable, "", "Effectivedate desc", DataViewRowState.CurrentRows)

        objPayslip = New Data.Master.PaySlip
        Dim Index As Integer = 0
        If SalaryStructuredv.Count > 0 Then
            SalaryStructureId = CType(SalaryStructuredv.Item(0)("SalaryStructureId"), Integer)
            objPayslip.Basic = CType(SalaryStructuredv.Item(0)("Basic"), String)
            objPayslip.HRA = CType(SalaryStructuredv.Item(0)("HRA"), String)
            objPayslip.DA = CType(SalaryStructuredv.Item(0)("DA"), String)
            objPayslip.Conveyance = CType(SalaryStructuredv.Item(0)("Conveyance"), String)
            objPayslip.ESIC = CType(SalaryStructuredv.Item(0)("ESIC"), String)
            objPayslip.TDS = CType(SalaryStructuredv.Item(0)("TDS"), String)
            objPayslip.ESICEmployerContribution = CType(SalaryStructuredv.Item(0)("ESICEmployerContribution"), String)
            objPayslip.PFEmployerContribution = CType(SalaryStructuredv.Item(0)("PFEmployerContribution"), String)
            objPayslip.PF = CType(SalaryStructuredv.Item(0)("PF"), String)
            objPayslip.PT = CType(SalaryStructuredv.Item(0)("PT"), String)
            objPayslip.OTPerHour = CType(CType(SalaryStructuredv.Item(0)("OTPerHour"), Double), String)
            objPayslip.LOPPerDay = CType(CType(SalaryStructuredv.Item(0)("LOP"), Double), String)
            ' A non-fixed loss-of-pay rate is scaled from a 31-day basis to the month's length.
            ' For example, 310 in a 30-day month gives 310 × 31 / 30 = 320.33.
            If CType(SalaryStructuredv.Item(0)("IsLOPFixed"), Boolean) = False Then
                objPayslip.LOPPerDay = Math.Round(CType(objPayslip.LOPPerDay, Double) * 31 / Date.DaysInMonth(Dateselected.Year, Dateselected.Month), 2)
            End If

        Else
            ' With no structure every amount is zero. Overtime and loss of pay then also come to
            ' zero, because their rates are zero.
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

        ' Fills absent days, overtime minutes and leave-without-pay days for the month.
        getAttendancedata(EmployeeId, AbsentDays, OTDuration, LWoPDays)
        ' When attendance fails the payslip is not saved and the row keeps no new values; the
        ' error has already been shown.
        If AttendanceErrorFlag Then
            Exit Sub
        End If
        If SalaryStructuredv.Count > 0 Then

            ' Floating PF, ESIC and PT are prorated by days worked. For example, PF 1800 in a
            ' 30-day month with 2 absent and 1 unpaid leave day gives 1800 × 27 / 30 = 1620.
            Dim Sum As Double = AbsentDays + LWoPDays
            If Sum > 0 Then

                Dim totaldaysinmonth As String = Date.DaysInMonth(Dateselected.Year, Dateselected.Month)
                If CType(SalaryStructuredv.Item(0)("IsPFFloating"), Boolean) = True Then
                    objPayslip.PF = Math.Round(CType(objPayslip.PF, Double) * ((CType(totaldaysinmonth, Double) - Sum) / CType(totaldaysinmonth, Double)), 2)
                    objPayslip.PFEmployerContribution = Math.Round(CType(objPayslip.PFEmployerContribution, Double) * ((CType(totaldaysinmonth, Double) - Sum) / CType(totaldaysinmonth, Double)), 2)

                End If
                If CType(SalaryStructuredv.Item(0)("IsESICFloating"), Boolean) = True Then
                    objPayslip.ESIC = Math.Round(CType(objPayslip.ESIC, Double) * ((CType(totaldaysinmonth, Double) - Sum) / CType(totaldaysinmonth, Double)), 2)
                    objPayslip.ESICEmployerContribution = Math.Round(CType(objPayslip.ESICEmployerContribution, Double) * ((CType(totaldaysinmonth, Double) - Sum) / CType(totaldaysinmonth, Double)), 2)

                End If
                If CType(SalaryStructuredv.Item(0)("IsPTFloating"), Boolean) = True Then
                    objPayslip.PT = Math.Round(CType(objPayslip.PT, Double) * ((CType(totaldaysinmonth, Double) - Sum) / CType(totaldaysinmonth, Double)), 2)

                End If
            End If
        End If

        dateformat = New Utilities.DateFormat
        ' Overtime is accumulated in minutes and stored in the helper's display format.
        objPayslip.OTHours = dateformat.ConvertMinuteToProperFormat(OTDuration)
        objPayslip.IsFreezed = False
        objPayslip.AbsentDays = AbsentDays
        objPayslip.LWOPDays = LWoPDays
        ' Minutes times the hourly rate over 60. For example, 90 minutes at 200 per hour gives
        ' 300.
        objPayslip.TotalOT = OTDuration * (CType(objPayslip.OTPerHour, Double) / 60)
        ' Absent plus unpaid-leave days times the daily rate. For example, 3 × 320.33 = 960.99.
        objPayslip.TotalLOP = (AbsentDays + LWoPDays) * CType(objPayslip.LOPPerDay, Double)

        ' These four totals are written before saving. If AddPayslip fails, they stay filled while
        ' the component and NetSalary columns stay empty.
        ObjDataView.Item(RowIndex)("TotalOT") = objPayslip.TotalOT
        ObjDataView.Item(RowIndex)("TotalLOP") = objPayslip.TotalLOP
        ObjDataView.Item(RowIndex)("TotalEarning") = CType(objPayslip.Basic, Double) + CType(objPayslip.HRA, Double) + CType(objPayslip.DA, Double) + CType(objPayslip.Conveyance, Double) + CType(objPayslip.TotalOT, Double)
        ObjDataView.Item(RowIndex)("TotalDeduction") = CType(objPayslip.TDS, Double) + CType(objPayslip.PF, Double) + CType(objPayslip.PT, Double) + CType(objPayslip.ESIC, Double) + CType(objPayslip.TotalLOP, Double)

        objPayslip.PaySlipDate = Dateselected.ToString("yyyy-MM-dd")
        objPayslip.EmployeeId = EmployeeId
        ' Saves the payslip header. The detail rows below are linked through the PaySlipRecordId
        ' that objPayslip holds after this call.
        PayslipManagement.AddPayslip(objPayslip, objError)
        If objError.Message = "" Then
            Dim SalaryStructureearningdv As New DataView
            Dim SalaryStructuredeductabledv As New DataView
            ' Detail rows, loan deductions and reimbursements are added only when a salary
            ' structure was found.
            If SalaryStructureId <> 0 Then
                SalaryStructureManagement.GetSalaryEarningListBySalaryStructureId(SalaryStructureearningdv, SalaryStructureId, objError)
                SalaryStructureManagement.GetSalaryDeductableListBySalaryStructureId(SalaryStructuredeductabledv, SalaryStructureId, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If


                ' Copies each structure earning into the payslip's earnings and adds its amount to
                ' the row total, without rounding.
                While SalaryStructureearningdv.Count > Index
                    Dim objEarning As New Data.Master.EarningDetails
                    objEarning.PaySlipRecordId = objPayslip.PaySlipRecordId
                    objEarning.Amount = CType(SalaryStructureearningdv.Item(Index)("Amount"), String)
                    objEarning.Remarks = CType(SalaryStructureearningdv.Item(Index)("Remarks"), String)
                    objEarning.EarningType = CType(SalaryStructureearningdv.Item(Index)("EarningType"), String)
                    objEarning.IsTaxable = CType(CType(SalaryStructureearningdv.Item(Index)("IsTaxable"), Integer), String)
                    PayslipManagement.AddPaySlipEarning(objEarning, objError)
                    If objError.Message <> "" Then
                        MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ObjDataView.Item(RowIndex)("TotalEarning") = CType(ObjDataView.Item(RowIndex)("TotalEarning"), Double) + CType(SalaryStructureearningdv.Item(Index)("Amount"), Double)
                    Index += 1
                End While
                Index = 0
                ' Structure deductions are copied the same way and added to the deduction total.
                While SalaryStructuredeductabledv.Count > Index
                    Dim objEarning As New Data.Master.DeductableDetails
                    objEarning.PaySlipRecordId = objPayslip.PaySlipRecordId
                    objEarning.Amount = CType(SalaryStructuredeductabledv.Item(Index)("Amount"), String)
                    objEarning.Remarks = CType(SalaryStructuredeductabledv.Item(Index)("Remarks"), String)
                    objEarning.DeductionType = CType(SalaryStructuredeductabledv.Item(Index)("DeductionType"), String)
                    objEarning.IsTaxable = CType(CType(SalaryStructuredeductabledv.Item(Index)("IsTaxable"), Integer), String)
                    PayslipManagement.AddPaySlipDeductable(objEarning, objError)
                    If objError.Message <> "" Then
                        MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ObjDataView.Item(RowIndex)("TotalDeduction") = CType(ObjDataView.Item(RowIndex)("TotalDeduction"), Double) + CType(SalaryStructuredeductabledv.Item(Index)("Amount"), Double)
                    Index += 1
                End While

                Dim LoanRepaymentList As New DataView
                ' Month and year are matched as quoted numbers, for example RepaymentMonth='3' for
                ' the third month.
                Dim filterExpressionloanRepayment As String = "EmployeeId=" & EmployeeId & " and RepaymentMonth='" & Dateselected.Month & "' and RepaymentYear= '" & Dateselected.Year & "'"
                LoanRepaymentManagement.GetLoanRepaymentsWithFilterExpression(LoanRepaymentList, filterExpressionloanRepayment, objError)

                If LoanRepaymentList.Count > 0 Then
                    Index = 0
                    While LoanRepaymentList.Count > Index
                        ' Only repayments flagged for automatic deduction become payslip
                        ' deductions.
                        If CType(LoanRepaymentList.Item(Index)("IsAutoDeduct"), Boolean) = True Then
                            Dim objEarning As New Data.Master.DeductableDetails
                            objEarning.PaySlipRecordId = objPayslip.PaySlipRecordId
                            objEarning.Amount = CType(LoanRepaymentList.Item(Index)("TotalAmount"), String)
                            objEarning.Remarks = CType(LoanRepaymentList.Item(Index)("Remarks"), String)
                            objEarning.DeductionType = CType(LoanRepaymentList.Item(Index)("LoanType"), String)
                            PayslipManagement.AddPaySlipDeductable(objEarning, objError)
                            ObjDataView.Item(RowIndex)("TotalDeduction") = CType(ObjDataView.Item(RowIndex)("TotalDeduction"), Double) + CType(LoanRepaymentList.Item(Index)("TotalAmount"), Double)
                        End If
                        Index += 1
                    End While
                End If


                Dim ReimburshmentList As New DataView
                ' A half-open range from the first of this month up to, but not including, the
                ' first of next month covers every day of the month.
                Dim filterExpressionReimbursment As String = "EmployeeId=" & EmployeeId & " and ReimbursementDate>= #" & Dateselected.ToString("yyyy-MM-dd") & "# and ReimbursementDate < #" & DateAdd(DateInterval.Month, 1, Dateselected).ToString("yyyy-MM-dd") & "#"
                ReimbursementManagement.GetReimbursementList(ReimburshmentList, filterExpressionReimbursment, objLoginUser.CompanyIdList, objError)

                If ReimburshmentList.Count > 0 Then
                    Index = 0
                    While ReimburshmentList.Count > Index
                        ' Only approved reimbursements are paid out as earnings.
                        If CType(ReimburshmentList.Item(Index)("IsApproved"), Boolean) = True Then
                            Dim objEarning As New Data.Master.EarningDetails
                            objEarning.PaySlipRecordId = objPayslip.PaySlipRecordId
                            objEarning.Amount = CType(ReimburshmentList.Item(Index)("ReimbursementAmount"), String)
                            objEarning.Remarks = CType(ReimburshmentList.Item(Index)("Remarks"), String)
                            objEarning.EarningType = CType(ReimburshmentList.Item(Index)("ReimbursementReason"), String)
                            PayslipManagement.AddPaySlipEarning(objEarning, objError)
                            ObjDataView.Item(RowIndex)("TotalEarning") = CType(ObjDataView.Item(RowIndex)("TotalEarning"), Double) + CType(ReimburshmentList.Item(Index)("ReimbursementAmount"), Double)
                        End If
                        Index += 1
                    End While
                End If
            End If
            ' Component values and the record id are copied into the row only after a successful
            ' save.
            ObjDataView.Item(RowIndex)("Basic") = objPayslip.Basic
            ObjDataView.Item(RowIndex)("HRA") = objPayslip.HRA
            ObjDataView.Item(RowIndex)("DA") = objPayslip.DA
            ObjDataView.Item(RowIndex)("Conveyance") = objPayslip.Conveyance
            ObjDataView.Item(RowIndex)("TDS") = objPayslip.TDS
            ObjDataView.Item(RowIndex)("PF") = objPayslip.PF
            ObjDataView.Item(RowIndex)("PT") = objPayslip.PT
            ObjDataView.Item(RowIndex)("ESIC") = objPayslip.ESIC
            ObjDataView.Item(RowIndex)("PaySlipRecordId") = objPayslip.PaySlipRecordId
            ObjDataView.Item(RowIndex)("NetSalary") = ObjDataView.Item(RowIndex)("TotalEarning") - ObjDataView.Item(RowIndex)("TotalDeduction")
            ObjDataView.Item(RowIndex)("IsFreezed") = False
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub
    ''' <summary>
    ''' Appends one clause per active filter, each ending in "and", to the FilterExpression field.
    ''' It closes the chain with "EmployeeId &gt;0", so the result is a complete expression even
    ''' when no filter is set. Callers clear the field first.
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        ' With exact match off, the code is a contains search; with it on, the trimmed code must
        ' match exactly.
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                ' Single quotes are doubled so the typed text stays inside the quoted literal of
                ' the row filter.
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
            Dim i As Integer
            Dim ids As String = ""
            ' Builds a comma list of the selected department Ids. For example, Ids 2, 5 and 9 give
            ' "2,5,9," and the trailing comma is then cut off.
            While lst_Department.SelectedItems.Count > i
                ids = ids & "" & CType(lst_Department.SelectedItems(i), Common.RecordList).Id & ","
                i = i + 1
            End While
            ids = ids.Substring(0, ids.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & ids & ") and "
        End If
        ' An Id of 0 is the All entry, so no company clause is added.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  CategoryId= " & drp_category.SelectedValue & " and "
        End If


        ' The status text becomes a quoted match on EmployeesStatus.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" & drp_status.SelectedItem & "' And "
        End If
        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" & Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") & "' And "
        End If
        ' Designation and location are compared by displayed text, because those combos are bound
        ' to plain strings.
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression + " Designation = '" & drp_designation.Text.Replace("'", "''") & "' And "
        End If

        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression + " Location = '" & drp_Location.Text.Replace("'", "''") & "' And "
        End If

        Dim dateformat As Utilities.DateFormat
        Dim DateSelected As Date = CType(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1", Date)
        ' Keeps employees who joined on or before the first day of the month and whose DOR is on
        ' or after it.
        FilterExpression = FilterExpression & "DOJ <= #" & DateSelected.ToString("yyyy-MM-dd") & "# and DOR >= #" & DateSelected.ToString("yyyy-MM-dd") & "# and "

        FilterExpression = FilterExpression & " EmployeeId >0 "

        Return (FilterExpression)
    End Function


#Region "Filter Selection Change Event"
    ''' <summary>
    ''' Each filter combo reloads the grid as soon as its selection changes. Before Load finishes,
    ''' InitialgridCallFlag makes these calls no-ops.
    ''' </summary>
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
#End Region

    ''' <summary>
    ''' Opens the payslip editor for the first selected row, preset to the row's payslip, employee
    ''' and first day of the month. If the editor reports changes, the grid reloads and the same
    ''' employee is selected again.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        If dg_EmployeePayslip.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim objPayslip As New frmAddPaySlip

        objPayslip.objPayslip.PaySlipRecordId = CType(dg_EmployeePayslip.SelectedRows(0).Cells("PaySlipRecordId").Value, Integer)
        objPayslip.objPayslip.EmployeeId = CType(dg_EmployeePayslip.SelectedRows(0).Cells("Id").Value, Integer)
        objPayslip.lbl_EmployeeId.Text = CType(CType(dg_EmployeePayslip.SelectedRows(0).Cells("Id").Value, Integer), String)
        objPayslip.txt_Employee.Text = dg_EmployeePayslip.SelectedRows(0).Cells("EmployeeCode").Value & ":" & dg_EmployeePayslip.SelectedRows(0).Cells("EmployeeName").Value


        objPayslip.dtp_Effectivedate.Value = CType(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1", Date)
        objPayslip.ShowDialog()
        If objPayslip.IsDirty = True Then
            PopulateDataGrid()
            CommonFunctions.SelectItemRowInDatagrid(dg_EmployeePayslip, objPayslip.objPayslip.EmployeeId)
            dg_EmployeePayslip.Select()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the Check cell between 0 and 1. An empty cell compares equal to 0, so the first
    ''' click sets it to 1. A header click has RowIndex -1, which throws, and the empty Catch
    ''' ignores it.
    ''' </summary>
    Private Sub dg_EmployeePayslip_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeePayslip.CellClick
        Try
            If (e.ColumnIndex = dg_EmployeePayslip.Columns("Check").Index) Then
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
    ''' Sets every row's Check cell to 1 or 0 to match the box.
    ''' </summary>
    Private Sub chk_CheckAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_CheckAll.CheckedChanged
        If chk_CheckAll.Checked = True Then
            Dim Index As Integer = 0
            While dg_EmployeePayslip.Rows.Count <> Index
                dg_EmployeePayslip.Rows(Index).Cells("Check").Value = 1
                Index += 1
            End While
        Else
            Dim Index As Integer = 0
            While dg_EmployeePayslip.Rows.Count <> Index
                dg_EmployeePayslip.Rows(Index).Cells("Check").Value = 0
                Index += 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Chooses which menu items are enabled. Any checked row disables Edit and enables Freeze and
    ''' Unfreeze. With nothing checked, Edit stays enabled only if no selected row is frozen, and
    ''' Freeze and Unfreeze are disabled.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim IsCheckValue As Integer
        Dim Index As Integer = 0
        Dim enableEdit As Boolean = True
        While dg_EmployeePayslip.Rows.Count > Index
            If CType(dg_EmployeePayslip.Rows(Index).Cells("Check").Value, Integer) = 1 Then
                enableEdit = False
                IsCheckValue = -1
                Exit While
            End If
            Index += 1
        End While
        Index = 0
        ' IsCheckValue is still 0 only when no row was checked, so frozen selected rows are
        ' examined only in that case.
        If IsCheckValue = 0 Then
            While dg_EmployeePayslip.SelectedRows.Count > Index
                Dim IsFreezed As String = CType(dg_EmployeePayslip.SelectedRows(Index).Cells("IsFreezed").Value, String)
                If IsFreezed = "True" Then
                    enableEdit = False
                    Exit While
                End If
                Index += 1
            End While
        End If
        If enableEdit = True Then
            Me.EditToolStripMenuItem.Enabled = True
            Me.FreezedToolStripMenuItem.Enabled = False
            Me.UnFreezedToolStripMenuItem.Enabled = False
        Else
            Me.EditToolStripMenuItem.Enabled = False
            Me.FreezedToolStripMenuItem.Enabled = (IsCheckValue <> 0)
            Me.UnFreezedToolStripMenuItem.Enabled = (IsCheckValue <> 0)
        End If

    End Sub

    ''' <summary>
    ''' After the update, defaults are restored and the grid reloads, so frozen rows pick up the red
    ''' formatting.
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
    ''' Collects the payslip ids of all checked rows as a comma list, for example "12,15". The list
    ''' is empty when nothing is checked, and it is sent in one status update.
    ''' </summary>
    Private Sub UpdatepaySlipFreezedStatus(ByRef Status As Boolean)
        Dim Index As Integer
        Dim PayslipRecordId As String = ""

        Index = 0
        While dg_EmployeePayslip.Rows.Count > Index
            If CType(dg_EmployeePayslip.Rows(Index).Cells("Check").Value, Integer) = 1 Then
                If PayslipRecordId = "" Then
                    PayslipRecordId = CType(CType(dg_EmployeePayslip.Rows(Index).Cells("PaySlipRecordId").Value, Integer), String)
                Else
                    PayslipRecordId = PayslipRecordId & "," & CType(CType(dg_EmployeePayslip.Rows(Index).Cells("PaySlipRecordId").Value, Integer), String)
                End If
            End If
            Index += 1
        End While
        objError = New Data.Common.ErrorObj
        PayslipManagement.UpdatePayslipStatus(Status, PayslipRecordId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Sums the month's attendance for one employee through its ByRef outputs, and sets
    ''' AttendanceErrorFlag on any failed lookup.
    ''' </summary>
    Private Sub getAttendancedata(ByVal EmployeeId As Integer, ByRef Absentdays As Double, ByRef OTDuration As Integer, ByRef LWoPDays As Double)
        Dim AttendanceDetailTable As DataView
        Dim Index As Integer = 0
        Dim objError As New Data.Common.ErrorObj
        Dim todate As Date
        Dim filterExpressionAttendence As String
        AttendanceErrorFlag = False
        Absentdays = 0
        OTDuration = 0
        LWoPDays = 0


        Dim FromDate As Date = CType(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1", Date)
        ' Last day of the month, found by adding one month and stepping back a day; it is capped
        ' at today so future days are not counted.
        todate = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, FromDate))
        If todate > Now.ToString("yyyy-MM-dd") Then
            todate = Now.ToString("yyyy-MM-dd")
        End If
        AttendanceDetailTable = New DataView
        filterExpressionAttendence = ""
        filterExpressionAttendence = "EmployeeId=" & EmployeeId
        AttendenceManagement.GetEmployeeAttendenceDetails(FromDate, todate, AttendanceDetailTable, objLoginUser.CompanyIdList, filterExpressionAttendence, objLoginUser.AccessInvisible, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AttendanceErrorFlag = True
            Exit Sub
        End If
        While AttendanceDetailTable.Count <> Index

            ' Leave days count as leave without pay only when their leave type is marked Absent,
            ' which costs one leave-type lookup per leave row.
            If CType(AttendanceDetailTable.Item(Index)("IsonLeave"), Boolean) = True Then
                Dim objleavetype As Data.Master.LeaveType
                objleavetype = New Data.Master.LeaveType
                objleavetype.LeaveTypeId = CType(AttendanceDetailTable.Item(Index)("LeaveTypeId"), Integer)
                LeaveTypeManagement.GetLeaveTypeDetailsById(objleavetype, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    AttendanceErrorFlag = True
                    Exit Sub
                End If
                If objleavetype.MarkedAs = "Absent" Then
                    LWoPDays = LWoPDays + CType(AttendanceDetailTable.Item(Index)("LeaveDuration"), Double)
                End If

            End If
            ' Every row adds its Absent value and its overtime minutes, whether or not it is a
            ' leave day.
            Absentdays = Absentdays + CType(AttendanceDetailTable.Item(Index)("Absent"), Double)
            OTDuration = OTDuration + CType(AttendanceDetailTable.Item(Index)("overTime"), Integer)
            Index += 1
        End While
    End Sub

    ''' <summary>
    ''' Frozen payslips are drawn in red, including when selected. Other rows keep their existing
    ''' style.
    ''' </summary>
    Private Sub dg_EmployeePayslip_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg_EmployeePayslip.CellFormatting
        Dim Rowindex As Integer = e.RowIndex
        If CType(dg_EmployeePayslip.Rows(Rowindex).Cells("IsFreezed").Value, Boolean) = True Then
            dg_EmployeePayslip.Rows(Rowindex).DefaultCellStyle.ForeColor = System.Drawing.Color.Red
            dg_EmployeePayslip.Rows(Rowindex).DefaultCellStyle.SelectionForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' For each checked row that is not frozen, deletes the stored payslip and builds a new one. It
    ''' then clears all checks and reloads the grid.
    ''' </summary>
    Private Sub btn_recalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_recalculate.Click
        Dim Index As Integer = 0
        Dim obejErr As New Data.Common.ErrorObj
        While dg_EmployeePayslip.Rows.Count > Index

            If CType(dg_EmployeePayslip.Rows(Index).Cells("Check").Value, Integer) = 1 And CType(dg_EmployeePayslip.Rows(Index).Cells("IsFreezed").Value, Boolean) = False Then
                Dim PayslipRecordId As Integer = CType(dg_EmployeePayslip.Rows(Index).Cells("PaySlipRecordId").Value, Integer)
                Dim EmployeeId As Integer = CType(dg_EmployeePayslip.Rows(Index).Cells("Id").Value, Integer)
                PayslipManagement.DeletePayslip(PayslipRecordId, obejErr)
                If obejErr.Message <> "" Then
                    MessageBox.Show(obejErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit While
                End If
                ' The grid row index is passed as the view row index, so this relies on the grid
                ' showing objdataview rows in the same order.
                CreatePayslipRecord(objdataview, EmployeeId, Index)
            End If
            Index += 1
        End While
        chk_CheckAll.Checked = False
        ' Success is reported only when no delete failed. Errors inside CreatePayslipRecord show
        ' their own messages.
        If obejErr.Message = "" Then
            MessageBox.Show("Payslip details Recalculated successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        PopulateDataGrid()
    End Sub

    ''' <summary>
    ''' A new year or month changes the payslip date, the attendance range and the join date test,
    ''' so the grid reloads.
    ''' </summary>
    Private Sub drp_Year_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Year.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_Month_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Month.SelectedIndexChanged
        PopulateDataGrid()
    End Sub
End Class
