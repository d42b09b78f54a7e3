' Shows one payslip for editing and saves it back. On load, the form passes objPayslip to
' GetPayslipDetailsById, copies the fixed pay fields into text boxes and binds the extra earnings
' and deductions into two grids. Any change to a pay field fires a chain of TextChanged handlers:
' overtime or loss-of-pay amounts, then the earning or deduction total, then net salary, then net
' salary in words. Grid rows are added and edited through child dialogs, or deleted directly, and
' each of these saves at once. The fixed fields are only written when the update button copies
' every control back into objPayslip. IsDirty tells the caller that something was stored.
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Master

Public Class frmAddPaySlip
    ''' <summary>
    ''' The one record shared by load and save. LoadDetails fills it and btn_add_Click overwrites it
    ''' from the controls. Its PaySlipRecordId keys both grids and every child dialog.
    ''' </summary>
    Public objPayslip As New PaySlip
    ''' <summary>
    ''' Becomes True after a successful update, after a child dialog reports a change, or as soon as
    ''' the user confirms a grid delete. That last case is set before the delete's error is checked.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' These hold the sums of the Amount column in each grid. Each populate call resets them to 0
    ''' and adds the rows up again, so refreshing twice never double-counts. They are added on top
    ''' of the fixed fields in the totals.
    ''' </summary>
    Dim TotalGridEarning As Double = 0
    Dim TotalGridDeduction As Double = 0

    ''' <summary>
    ''' Turning off column generation keeps only the designer columns, such as Id, Id1 and Amount,
    ''' before LoadDetails binds the data views.
    ''' </summary>
    Private Sub frmAddPaySlip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_Earnings.AutoGenerateColumns = False
        Dg_Deductions.AutoGenerateColumns = False
        LoadDetails()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        ' EmployeeId is read back from the hidden label only when a name is present. CType throws
        ' if the label text is not an integer.
        objPayslip.Employee = txt_Employee.Text
        If (objPayslip.Employee <> "") Then
            objPayslip.EmployeeId = CType(lbl_EmployeeId.Text, Integer)
        End If
        ' The chosen day is dropped and the date is rebuilt as the 1st of the selected month. For
        ' example, any day in a month becomes yyyy-MM-01, so every payslip in that month gets the
        ' same date.
        objPayslip.PaySlipDate = CDate(dtp_Effectivedate.Value.ToString("yyyy-MM") + "-01").ToString("yyyy-MM-dd")
        objPayslip.IsFreezed = chk_IsFreezed.Checked
        objPayslip.Basic = txt_basic.Text
        objPayslip.HRA = txt_HRA.Text
        objPayslip.DA = txt_DA.Text
        objPayslip.Conveyance = txt_Conveyance.Text
        objPayslip.ESIC = txt_ESIC.Text
        objPayslip.TDS = txt_TDS.Text
        objPayslip.PF = txt_PF.Text
        objPayslip.PT = txt_PT.Text
        objPayslip.OTHours = txt_OTHours.Text
        objPayslip.OTPerHour = txt_OtperHour.Text
        objPayslip.TotalOT = txt_totalOT.Text
        objPayslip.AbsentDays = txt_absentdays.Text
        objPayslip.LWOPDays = txt_LWOP.Text
        objPayslip.LOPPerDay = txt_LopPerDay.Text
        objPayslip.TotalLOP = txt_TotalLOP.Text
        Dim objError As New ErrorObj
        PayslipManagement.UpdatePayslip(objPayslip, objError)
        ' An empty error message means success. Only then is IsDirty set and the form closed. On
        ' error the form stays open with the user's edits intact.
        If (objError.Message = "") Then
            MessageBox.Show("PaySlip Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Keys are blocked unless their code is a digit (48 to 57). Backspace (8) and '.' (46) are
    ''' then let back in. For example, 'a' (97) is blocked and '5' (53) passes. Other control keys
    ''' below 48 stay blocked.
    ''' </summary>
    Private Sub ValidateTextBoxForNumericValue(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then e.Handled = False 'Allow Backspace and decimal point
    End Sub

    ''' <summary>
    ''' The second overload runs the digit check first and then limits the box to one decimal point.
    ''' </summary>
    Private Sub ValidateTextBoxForNumericValue(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ValidateTextBoxForNumericValue(e)
        ' A '.' is let through only when the box holds no '.' yet.
        Dim txt As TextBox = TryCast(sender, TextBox)
        If txt Is Nothing OrElse e.KeyChar <> "."c Then Exit Sub
        ' The typed key replaces the current selection, so the selection is removed before looking
        ' for an existing '.'. For example, in "12.5" with ".5" selected, rest is "12", so a new
        ' '.' is allowed.
        Dim rest As String = txt.Text.Remove(txt.SelectionStart, txt.SelectionLength)
        If rest.Contains(".") Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Every numeric pay field routes its KeyPress here. The overtime hours box uses its own
    ''' handler because it needs ':' instead of '.'.
    ''' </summary>
    Private Sub txt_basic_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_basic.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_Conveyance_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Conveyance.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_DA_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_DA.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_HRA_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_HRA.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_absentdays_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_absentdays.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_ESIC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ESIC.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_LopPerDay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LopPerDay.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_OtperHour_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_OtperHour.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_PF_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_PF.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_PT_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_PT.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_TDS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_TDS.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    Private Sub txt_LWOP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LWOP.KeyPress
        ValidateTextBoxForNumericValue(sender, e)
    End Sub

    ''' <summary>
    ''' If the fetch reports an error, the method returns before any control or grid is filled.
    ''' Setting each text box fires its TextChanged handler, so OT, LOP and the totals are computed
    ''' while the grid sums are still 0. The two populate calls at the end add the grid sums in
    ''' afterwards.
    ''' </summary>
    Private Sub LoadDetails()
        Dim objError As New ErrorObj
        PayslipManagement.GetPayslipDetailsById(objPayslip, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        lbl_EmployeeId.Text = CStr(objPayslip.EmployeeId)
        txt_Employee.Text = objPayslip.Employee
        ' The stored date string is parsed with CDate, so its format must be readable under the
        ' current culture.
        Me.dtp_Effectivedate.Value = CDate(objPayslip.PaySlipDate)
        txt_basic.Text = objPayslip.Basic
        txt_HRA.Text = objPayslip.HRA
        txt_DA.Text = objPayslip.DA
        txt_Conveyance.Text = objPayslip.Conveyance
        txt_ESIC.Text = objPayslip.ESIC
        txt_TDS.Text = objPayslip.TDS
        txt_PF.Text = objPayslip.PF
        txt_PT.Text = objPayslip.PT
        txt_OTHours.Text = objPayslip.OTHours
        txt_OtperHour.Text = objPayslip.OTPerHour
        txt_totalOT.Text = objPayslip.TotalOT
        txt_absentdays.Text = objPayslip.AbsentDays
        txt_LWOP.Text = objPayslip.LWOPDays
        txt_LopPerDay.Text = objPayslip.LOPPerDay
        txt_TotalLOP.Text = objPayslip.TotalLOP
        chk_IsFreezed.Checked = objPayslip.IsFreezed

        ' Each populate call redoes only its own total. Net salary follows from the TextChanged
        ' handler of whichever total changes, so the order of these two calls does not affect the
        ' result.
        PopulateDeductableDatagrid()
        PopulateEarningDatagrid()
    End Sub

    ''' <summary>
    ''' Rows are fetched for the current PaySlipRecordId. The edit and delete items are disabled
    ''' when the grid is empty, so their handlers never read a selected row from an empty grid.
    ''' </summary>
    Private Sub PopulateDeductableDatagrid()
        Dim i As Integer
        Dim dv As New DataView
        Dim objError As New ErrorObj
        PayslipManagement.GetPaySlipDeductableListByPaySlipId(dv, objPayslip.PaySlipRecordId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.Dg_Deductions.DataSource = dv
            If dv.Count = 0 Then
                ToolStripMenuItem2.Enabled = False
                ToolStripMenuItem3.Enabled = False
            Else
                ToolStripMenuItem2.Enabled = True
                ToolStripMenuItem3.Enabled = True
            End If
        End If
        i = 0
        TotalGridDeduction = 0
        ' The comparison is evaluated before "= True", so the loop runs while i is less than
        ' dv.Count. A DBNull Amount would make the Double conversion throw.
        While i < dv.Count = True
            TotalGridDeduction = TotalGridDeduction + CType(dv(i)("Amount"), Double)
            i = i + 1
        End While
        ' This folds the fresh grid sum into the deduction total.
        CalculateTotalDeduction()
    End Sub

    ''' <summary>
    ''' Same flow as the deduction grid, using the earning grid, its Edit and Delete items, and the
    ''' earning total.
    ''' </summary>
    Private Sub PopulateEarningDatagrid()
        Dim i As Integer
        Dim objError As New ErrorObj
        Dim dv As New DataView
        PayslipManagement.GetPaySlipEarningListByPaySlipId(dv, objPayslip.PaySlipRecordId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.Dg_Earnings.DataSource = dv
            If dv.Count = 0 Then
                EditToolStripMenuItem.Enabled = False
                DeleteToolStripMenuItem.Enabled = False
            Else
                EditToolStripMenuItem.Enabled = True
                DeleteToolStripMenuItem.Enabled = True
            End If
        End If
        i = 0
        TotalGridEarning = 0
        While i < dv.Count = True
            TotalGridEarning = TotalGridEarning + CType(dv(i)("Amount"), Double)
            i = i + 1
        End While
        CalculateTotalEarning()
    End Sub

    ''' <summary>
    ''' The child dialog gets this payslip's record id and 0 for SalaryStructureEarningId, whereas
    ''' edit passes the selected row's Id. After a change, the grid is reloaded and the row whose Id
    ''' matches Main.LastAddedId is selected.
    ''' </summary>
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Dim objEarnings As New frmEarningDetails
        objEarnings.Owner = Me
        objEarnings.objEarningDetails.PaySlipRecordId = objPayslip.PaySlipRecordId
        objEarnings.objEarningDetails.SalaryStructureEarningId = 0
        objEarnings.IsPayslipRecord = True
        objEarnings.ShowDialog()
        If objEarnings.IsDirty Then
            PopulateEarningDatagrid()
            IsDirty = True
            CommonFunctions.SelectItemRowInDatagrid(Me.Dg_Earnings, Main.LastAddedId)
            Me.Dg_Earnings.Select()
        End If
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Dim objEarnings As New frmEarningDetails
        objEarnings.Owner = Me
        objEarnings.objEarningDetails.PaySlipRecordId = objPayslip.PaySlipRecordId
        objEarnings.IsPayslipRecord = True
        ' This needs a selected row. Both ids sent to the dialog come from the same "Id" cell of
        ' that row.
        objEarnings.objEarningDetails.SalaryStructureEarningId = CInt(Me.Dg_Earnings.SelectedRows(0).Cells("Id").Value)
        objEarnings.objEarningDetails.PaySlipEarningId = CInt(Me.Dg_Earnings.SelectedRows(0).Cells("Id").Value)
        objEarnings.ShowDialog()
        If objEarnings.IsDirty Then
            PopulateEarningDatagrid()
            IsDirty = True
            CommonFunctions.SelectItemRowInDatagrid(Me.Dg_Earnings, Main.LastAddedId)
            Me.Dg_Earnings.Select()
        End If
    End Sub

    ''' <summary>
    ''' Opens the deduction dialog with 0 for SalaryStructureDeductionId. This is the deduction
    ''' counterpart of adding an earning.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim objDeductables As New frmDeductableDetails
        objDeductables.Owner = Me
        objDeductables.IsPayslipRecord = True
        objDeductables.objDeductableDetails.PaySlipRecordId = objPayslip.PaySlipRecordId
        objDeductables.objDeductableDetails.SalaryStructureDeductionId = 0
        objDeductables.ShowDialog()
        If objDeductables.IsDirty Then
            PopulateDeductableDatagrid()
            IsDirty = True
            ' Deduction rows carry their key in the "Id1" column, so this form's own row finder is
            ' used instead of the shared helper.
            SelectrowinDeduction()
            Me.Dg_Deductions.Select()
        End If
    End Sub

    ''' <summary>
    ''' Edits the selected deduction. Both ids are taken from its "Id1" cell.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim objDeductables As New frmDeductableDetails
        objDeductables.Owner = Me

        objDeductables.objDeductableDetails.SalaryStructureDeductionId = CInt(Me.Dg_Deductions.SelectedRows(0).Cells("Id1").Value)
        objDeductables.objDeductableDetails.PaySlipDeductionId = CInt(Me.Dg_Deductions.SelectedRows(0).Cells("Id1").Value)
        objDeductables.objDeductableDetails.PaySlipRecordId = objPayslip.PaySlipRecordId
        objDeductables.IsPayslipRecord = True
        objDeductables.ShowDialog()
        If objDeductables.IsDirty Then
            PopulateDeductableDatagrid()
            IsDirty = True
            SelectrowinDeduction()
            Me.Dg_Deductions.Select()
        End If
    End Sub

    ''' <summary>
    ''' The row to delete is the row of the first selected cell. The grid is reloaded only when the
    ''' delete succeeds, and the total then updates through PopulateEarningDatagrid.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim objError As Object = New ErrorObj
        If MessageBox.Show("Are you sure you want to delete?", "Delete Earning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim intRecordId As Integer
            intRecordId = CInt(Dg_Earnings.Rows(Dg_Earnings.SelectedCells(0).RowIndex).Cells("Id").Value)
            PayslipManagement.DeletePaySlipEarning(intRecordId, objError)
            IsDirty = True
            If objError.Message <> "" Then
                MessageBox.Show(CStr(objError.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("PaySlip Earning Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateEarningDatagrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the deduction row of the first selected cell by its "Id1" value, following the same
    ''' flow as the earning delete.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim objError As Object = New ErrorObj
        If MessageBox.Show("Are you sure you want to delete?", "Delete Deductable", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim intRecordId As Integer
            intRecordId = CInt(Dg_Deductions.Rows(Dg_Deductions.SelectedCells(0).RowIndex).Cells("Id1").Value)
            PayslipManagement.DeletePaySlipDeductable(intRecordId, objError)
            IsDirty = True
            If objError.Message <> "" Then
                MessageBox.Show(CStr(objError.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("PaySlip Deductable Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDeductableDatagrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the shared digit check, ':' is re-allowed and '.' is blocked again. Backspace still
    ''' passes.
    ''' </summary>
    Private Sub txt_OTHours_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_OTHours.KeyPress
        ValidateTextBoxForNumericValue(e)
        ' Hours and minutes are typed as "h:mm", so ':' is let through and '.' is not.
        If e.KeyChar = ":"c Then e.Handled = False
        If e.KeyChar = "."c Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The grid's default first-row selection is cleared first. The row whose Id1 equals
    ''' Main.LastAddedId is then selected and the method stops. If no row matches, the first row is
    ''' selected again.
    ''' </summary>
    Private Sub SelectrowinDeduction()
        Dim i As Integer = 0
        If Dg_Deductions.RowCount > 0 Then
            Dg_Deductions.Rows(0).Selected = False
        End If
        ' The counter i moves in step with the loop so each row can be read by index.
        For Each objrow As DataGridViewRow In Dg_Deductions.Rows
            If CInt(Dg_Deductions.Rows(i).Cells("Id1").Value) = Main.LastAddedId Then
                Dg_Deductions.Rows(i).Selected = True
                Exit Sub
            End If
            i = i + 1
        Next
        If Dg_Deductions.RowCount > 0 Then
            Dg_Deductions.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Absent days, LWOP days and LOP per day each feed CalculateTotalLOP.
    ''' </summary>
    Private Sub txt_LopPerDay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_LopPerDay.TextChanged
        CalculateTotalLOP()
    End Sub

    Private Sub txt_absentdays_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_absentdays.TextChanged
        CalculateTotalLOP()
    End Sub

    Private Sub txt_LWOP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_LWOP.TextChanged
        CalculateTotalLOP()
    End Sub

    Private Sub txt_OtperHour_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_OtperHour.TextChanged
        calculateTotalOT()
    End Sub

    ''' <summary>
    ''' Hours are split on ':' and the rate is applied per hour and per minute. For example, "2:30"
    ''' at 100 per hour gives 2*100 + 30*(100/60) = 250. Anything after a second ':' is ignored, and
    ''' minutes are not capped, so "1:90" also gives 250.
    ''' </summary>
    Private Sub calculateTotalOT()
        If Trim(txt_OTHours.Text.Replace(":", "")) <> "" And txt_OtperHour.Text <> "" Then
            Dim TimeArray() As String = txt_OTHours.Text.Split(":"c)
            If TimeArray.Length < 2 Then
                ' Input with no ':' such as "2" yields one element. ReDim Preserve adds a second
                ' element that is Nothing, and Nothing compares equal to "" below, so the minutes
                ' become 0.
                ReDim Preserve TimeArray(1)
            End If
            If TimeArray(1) = "" Then 'minute not given and only hour given
                TimeArray(1) = 0
            End If
            ' Input such as ":45" leaves the hour part empty, so it is treated as 0 hours.
            If TimeArray(0) = "" Then 'hour not given and only minute given
                TimeArray(0) = 0
            End If
            txt_totalOT.Text = Math.Round(CInt(TimeArray(0)) * CType(txt_OtperHour.Text, Double) + CInt(TimeArray(1)) * (CType(txt_OtperHour.Text, Double) / 60), 2)
        Else
            ' A blank hours box or a blank rate gives 0. Writing to txt_totalOT then fires
            ' CalculateTotalEarning.
            txt_totalOT.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Loss of pay is (absent days + LWOP days) times the per-day amount, rounded to 2 places. For
    ''' example, (2 + 1.5) * 400 = 1400. If any of the three boxes is empty or non-numeric, the
    ''' total is 0.
    ''' </summary>
    Private Sub CalculateTotalLOP()
        If IsNumeric(txt_absentdays.Text) And IsNumeric(txt_LWOP.Text) And IsNumeric(txt_LopPerDay.Text) Then
            txt_TotalLOP.Text = Math.Round((CType(txt_absentdays.Text, Double) + CType(txt_LWOP.Text, Double)) * CType(txt_LopPerDay.Text, Double), 2)
        Else
            txt_TotalLOP.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' This sums the grid earnings with basic, HRA, DA, conveyance and total OT. For example, 500 +
    ''' 10000 + 4000 + 1000 + 800 + 250 = 16550. With no Else branch, a non-numeric field leaves the
    ''' previous total showing.
    ''' </summary>
    Private Sub CalculateTotalEarning()
        If IsNumeric(txt_basic.Text) And IsNumeric(txt_HRA.Text) And IsNumeric(txt_DA.Text) And IsNumeric(txt_Conveyance.Text) And IsNumeric(txt_totalOT.Text) Then
            txt_TotalEarning.Text = Math.Round(TotalGridEarning + CType(txt_basic.Text, Double) + CType(txt_HRA.Text, Double) + CType(txt_DA.Text, Double) + CType(txt_Conveyance.Text, Double) + CType(txt_totalOT.Text, Double), 2)
        End If
    End Sub
    ''' <summary>
    ''' This sums the grid deductions with TDS, ESIC, PF, PT and total LOP. As with earnings, a
    ''' non-numeric field keeps the old total.
    ''' </summary>
    Private Sub CalculateTotalDeduction()
        If IsNumeric(txt_TDS.Text) And IsNumeric(txt_ESIC.Text) And IsNumeric(txt_PF.Text) And IsNumeric(txt_PT.Text) And IsNumeric(txt_TotalLOP.Text) Then
            txt_TotalDeductions.Text = Math.Round(TotalGridDeduction + CType(txt_TDS.Text, Double) + CType(txt_ESIC.Text, Double) + CType(txt_PF.Text, Double) + CType(txt_PT.Text, Double) + CType(txt_TotalLOP.Text, Double), 2)
        End If
    End Sub

    Private Sub txt_basic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_basic.TextChanged
        CalculateTotalEarning()
    End Sub

    Private Sub txt_PT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_PT.TextChanged
        CalculateTotalDeduction()
    End Sub

    Private Sub txt_PF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_PF.TextChanged
        CalculateTotalDeduction()
    End Sub

    Private Sub txt_ESIC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ESIC.TextChanged
        CalculateTotalDeduction()
    End Sub

    Private Sub txt_TDS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_TDS.TextChanged
        CalculateTotalDeduction()
    End Sub

    ''' <summary>
    ''' A new overtime amount changes the earning total.
    ''' </summary>
    Private Sub txt_totalOT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_totalOT.TextChanged
        CalculateTotalEarning()
    End Sub

    Private Sub txt_Conveyance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Conveyance.TextChanged
        CalculateTotalEarning()
    End Sub

    Private Sub txt_DA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_DA.TextChanged
        CalculateTotalEarning()
    End Sub

    Private Sub txt_HRA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_HRA.TextChanged
        CalculateTotalEarning()
    End Sub

    ''' <summary>
    ''' A new loss-of-pay amount changes the deduction total.
    ''' </summary>
    Private Sub txt_TotalLOP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_TotalLOP.TextChanged
        CalculateTotalDeduction()
    End Sub

    ''' <summary>
    ''' Net salary is recomputed from whichever total changed, once both are filled. For example,
    ''' 16550 - 2400 = 14150.
    ''' </summary>
    Private Sub txt_TotalEarning_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_TotalEarning.TextChanged
        If txt_TotalEarning.Text <> "" And txt_TotalDeductions.Text <> "" Then
            txt_NetSalary.Text = Math.Round(CType(txt_TotalEarning.Text, Double) - CType(txt_TotalDeductions.Text, Double), 2)
        End If
    End Sub

    Private Sub txt_TotalDeductions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_TotalDeductions.TextChanged
        If txt_TotalEarning.Text <> "" And txt_TotalDeductions.Text <> "" Then
            txt_NetSalary.Text = Math.Round(CType(txt_TotalEarning.Text, Double) - CType(txt_TotalDeductions.Text, Double), 2)
        End If
    End Sub

    ''' <summary>
    ''' The net amount is converted to words. A negative value gets the "Negative " prefix before
    ''' the words for its absolute value, so -250.5 becomes "Negative " plus the words for 250.5.
    ''' Within this form's code, the box is written only by the two total handlers.
    ''' </summary>
    Private Sub txt_NetSalary_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NetSalary.TextChanged
        If CType(txt_NetSalary.Text, Double) >= 0 Then
            lbl_NetSalary.Text = CommonFunctions.ConvertNumberInWords(CType(txt_NetSalary.Text, Double))
        Else
            lbl_NetSalary.Text = "Negative " + CommonFunctions.ConvertNumberInWords(Math.Abs(CType(txt_NetSalary.Text, Double)))
        End If
    End Sub

    ''' <summary>
    ''' Editing the hours recomputes overtime, which then flows into the earning total and the net
    ''' salary.
    ''' </summary>
    Private Sub txt_OTHours_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_OTHours.TextChanged
        calculateTotalOT()
    End Sub
End Class
