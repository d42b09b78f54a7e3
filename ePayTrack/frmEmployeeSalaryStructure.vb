' Edits one salary structure: its fixed components, the optional deductions and overtime values,
' and the linked earning and deduction rows. On load, loadDefaults reads the payroll formula list
' and locks each textbox that has a formula. LoadDetails then fills the controls when a saved
' structure id is present. The text and checkbox events call UpdateSalaryComponentUsingFormula,
' which recomputes every locked field from the current basic, conveyance, DA and HRA values.
' btn_Update copies the controls back into objSalaryStructure and either adds or updates it.
' Earning and deduction rows are edited in child dialogs, and the grids are reloaded afterwards.
Imports eTimeTrackLiteLibrary

Public Class frmEmployeeSalaryStructure
   
    ''' <summary>
    ''' Public so the opener can set SalaryStructureId before the form loads; zero means a new
    ''' structure, and any other value makes Load fetch the stored details.
    ''' </summary>
    Public objSalaryStructure As New eTimeTrackLiteLibrary.Data.Master.SalaryStructure
    ''' <summary>
    ''' Shared error holder for the library calls. Most methods replace it with a fresh instance
    ''' before a call, so a message left by an earlier failure cannot be read as a new one.
    ''' </summary>
    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Filled only by loadDefaults with the payroll formula list; the grid loaders use their own
    ''' local views instead.
    ''' </summary>
    Private objDataView As New DataView
    ''' <summary>
    ''' Set to True only after a successful add or update in btn_Update_Click, so that a save can be
    ''' seen from outside the form.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' One formula string per computed component. Each stays empty unless loadDefaults finds a
    ''' formula row with the matching name, and that also makes the related textbox read-only.
    ''' </summary>
    Private HRAFormula As String = ""
    Private DAFormula As String = ""
    Private ConveyanceFormula As String = ""
    Private PTFormula As String = ""
    Private TDSFormula As String = ""
    Private PFEmployeeFormula As String = ""
    Private PFEmployerFormula As String = ""
    Private ESICEmployeeFormula As String = ""
    Private ESICEmployerFormula As String = ""
    Private OTPerHourFormula As String = ""
    Private LOPPerDayFormula As String = ""

    ''' <summary>
    ''' Turning off AutoGenerateColumns keeps the grids to their designed columns, which the
    ''' handlers read by the names "Id" and "Id1". loadDefaults must run before LoadDetails because
    ''' the checkbox handlers fired during loading test ReadOnly to decide between formula and
    ''' manual entry.
    ''' </summary>
    Private Sub frmEmployeeSalaryStructure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_Deductions.AutoGenerateColumns = False
        Dg_Earnings.AutoGenerateColumns = False
        loadDefaults()
        If objSalaryStructure.SalaryStructureId <> 0 Then
            LoadDetails()
        Else
            ' A new structure has no id yet, so earning and deduction rows could not be linked to
            ' it. All six grid menu items stay off until a save; btn_Update then enables only the
            ' two Add items.
            AddToolStripMenuItem.Enabled = False
            EditToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
            ToolStripMenuItem1.Enabled = False
            ToolStripMenuItem2.Enabled = False
            ToolStripMenuItem3.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Fetches the stored structure into objSalaryStructure and copies it onto the controls. On a
    ''' fetch error it shows the message and leaves the controls at their defaults.
    ''' </summary>
    Private Sub LoadDetails()
        eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetSalaryStructureDetailsById(objSalaryStructure, objError)
        ' The error object here is the one held by the field, which loadDefaults has just
        ' replaced, so only this fetch can set its message.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else

            ' Setting txt_basic raises its TextChanged handler, which recomputes every
            ' formula-driven field that is enabled at that moment.
            txt_basic.Text = objSalaryStructure.Basic
            txt_HRA.Text = objSalaryStructure.HRA
            txt_DA.Text = objSalaryStructure.DA
            txt_Conveyance.Text = objSalaryStructure.Conveyance
            dtp_effectiveDate.Value = CDate(objSalaryStructure.EffectiveDate)

            ' Each block writes the stored amounts first and then sets the checkbox. If Checked
            ' actually changes, the checkbox handler runs, and for a read-only field it replaces
            ' the loaded amount with the value computed from the formula.
            If objSalaryStructure.ESICApplicable Then
                Txt_ESIC.Text = objSalaryStructure.ESIC
                txt_EmployerESICContribution.Text = objSalaryStructure.ESICEmployerContribution
                chk_esic.Checked = True
                Me.Chk_IsFloatingESIC.Checked = objSalaryStructure.IsESICFloating
            Else
                chk_esic.Checked = False
                Txt_ESIC.Text = 0
                txt_EmployerESICContribution.Text = 0
            End If

            ' LOP is held as two radio buttons. Exactly one is checked from IsLOPFixed here, and
            ' btn_Update reads back only rbtn_ChangeAsDayInMonth.
            If objSalaryStructure.LOPApplicable Then
                txt_LOP.Text = objSalaryStructure.LOPPerHour
                Chk_LOP.Checked = True
                If objSalaryStructure.IsLOPFixed Then
                    Me.rbtn_IsFixed.Checked = True
                    Me.rbtn_ChangeAsDayInMonth.Checked = False
                Else
                    Me.rbtn_IsFixed.Checked = False
                    Me.rbtn_ChangeAsDayInMonth.Checked = True
                End If
            Else
                txt_LOP.Text = 0
                Chk_LOP.Checked = False

            End If

            If objSalaryStructure.OTApplicable Then
                txt_OT.Text = objSalaryStructure.OTPerHour
                chk_OTPerHour.Checked = True
            Else
                txt_OT.Text = 0
                chk_OTPerHour.Checked = False
            End If


            ' Unlike the other blocks, the not-applicable branch here leaves Chk_PF as it is and
            ' clears the flag on the object instead.
            If objSalaryStructure.PFApplicable Then
                txt_PF.Text = objSalaryStructure.PF
                txt_EmployerPFContribution.Text = objSalaryStructure.PFEmployerContribution
                Chk_PF.Checked = True
                Chk_IsFloatingPF.Checked = objSalaryStructure.IsPFFloating
            Else
                txt_PF.Text = 0
                txt_EmployerPFContribution.Text = 0
                objSalaryStructure.PFApplicable = False
            End If

            If objSalaryStructure.PTApplicable Then
                txt_PT.Text = objSalaryStructure.PT
                Chk_PT.Checked = True
                Chk_IsFloatingPT.Checked = objSalaryStructure.IsPTFloating
            Else
                txt_PT.Text = 0
                Chk_PT.Checked = False
            End If

            If objSalaryStructure.TDSApplicable Then
                txt_TDS.Text = objSalaryStructure.TDS
                chk_TDS.Checked = True
            Else
                txt_TDS.Text = 0
                chk_TDS.Checked = False
            End If
            ' The grids are filled only for a saved structure, because both queries are keyed on
            ' SalaryStructureId. Each call also turns the Edit and Delete menu items on or off
            ' according to the row count.
            PopulateDeductableDatagrid()
            PopulateEarningDatagrid()

        End If
    End Sub

    ''' <summary>
    ''' Opens the earning dialog in add mode for this structure. When the dialog reports a change,
    ''' the grid is reloaded and the row whose Id equals Main.LastAddedId is selected.
    ''' </summary>
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Dim objfrmEarningDetails As New frmEarningDetails
        objfrmEarningDetails.Owner = Me
        objfrmEarningDetails.objEarningDetails.SalaryStructureId = objSalaryStructure.SalaryStructureId
        ' An earning id of zero is how the dialog is told to create a new row rather than load an
        ' existing one.
        objfrmEarningDetails.objEarningDetails.SalaryStructureEarningId = 0
        objfrmEarningDetails.ShowDialog()
        ' The grid is refreshed only when the child dialog's IsDirty is set, so cancelling leaves
        ' the current grid and selection untouched.
        If objfrmEarningDetails.IsDirty Then
            PopulateEarningDatagrid()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Me.Dg_Earnings, Main.LastAddedId)
            Dg_Earnings.Select()
            
        End If


    End Sub
    ''' <summary>
    ''' Opens the earning dialog for the first selected grid row. SelectedRows(0) needs a selected
    ''' row; the menu item is disabled whenever the grid is empty.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

        Dim objfrmEarningDetails As New frmEarningDetails
        objfrmEarningDetails.Owner = Me
        objfrmEarningDetails.objEarningDetails.SalaryStructureId = objSalaryStructure.SalaryStructureId
        ' The "Id" cell of the selected row supplies the earning key; a non-zero key puts the
        ' dialog in edit mode.
        objfrmEarningDetails.objEarningDetails.SalaryStructureEarningId = Dg_Earnings.SelectedRows(0).Cells("Id").Value
        objfrmEarningDetails.ShowDialog()
        If objfrmEarningDetails.IsDirty Then
            PopulateEarningDatagrid()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Me.Dg_Earnings, Main.LastAddedId)
            Dg_Earnings.Select()
        End If

    End Sub
    ''' <summary>
    ''' Deduction counterpart of the Add earning handler. After a change it uses
    ''' SelectrowinDeduction instead of the library helper to highlight the row matching
    ''' Main.LastAddedId.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim objfrmDeductableDetails As New frmDeductableDetails
        objfrmDeductableDetails.Owner = Me
        objfrmDeductableDetails.objDeductableDetails.SalaryStructureId = objSalaryStructure.SalaryStructureId
        ' Zero marks a new deduction row for the dialog.
        objfrmDeductableDetails.objDeductableDetails.SalaryStructureDeductionId = 0
        objfrmDeductableDetails.ShowDialog()
        If objfrmDeductableDetails.IsDirty Then
            PopulateDeductableDatagrid()
            SelectrowinDeduction()
            Dg_Deductions.Select()

        End If
    End Sub
    ''' <summary>
    ''' Edits the first selected deduction row, keyed by its "Id1" cell; the menu item is disabled
    ''' while the grid is empty.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        Dim objfrmDeductableDetails As New frmDeductableDetails
        objfrmDeductableDetails.Owner = Me
        objfrmDeductableDetails.objDeductableDetails.SalaryStructureDeductionId = Dg_Deductions.SelectedRows(0).Cells("Id1").Value
        objfrmDeductableDetails.objDeductableDetails.SalaryStructureId = objSalaryStructure.SalaryStructureId
        objfrmDeductableDetails.ShowDialog()
        If objfrmDeductableDetails.IsDirty Then
            PopulateDeductableDatagrid()
            SelectrowinDeduction()
            Dg_Deductions.Select()
        End If

    End Sub


    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies every control back onto objSalaryStructure and saves it. Components whose checkbox is
    ''' cleared are saved as zero with their Applicable flag False, whatever their textbox holds.
    ''' </summary>
    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click

        objSalaryStructure.Basic = txt_basic.Text
        objSalaryStructure.HRA = txt_HRA.Text
        objSalaryStructure.DA = txt_DA.Text
        objSalaryStructure.Conveyance = txt_Conveyance.Text
        ' Keeps only the year and month of the picker and forces day 1, so any day chosen within a
        ' month saves the same first-of-month date in yyyy-MM-dd form.
        objSalaryStructure.EffectiveDate = CDate(dtp_effectiveDate.Value.ToString("yyyy-MM") + " " + 1.ToString).ToString("yyyy-MM-dd")

        If chk_esic.Checked Then
            objSalaryStructure.ESIC = Txt_ESIC.Text
            objSalaryStructure.ESICEmployerContribution = txt_EmployerESICContribution.Text
            objSalaryStructure.ESICApplicable = True
        Else
            objSalaryStructure.ESIC = 0
            objSalaryStructure.ESICEmployerContribution = 0
            objSalaryStructure.ESICApplicable = False
        End If

        ' IsLOPFixed is True unless the per-month option is checked, so it is also saved as True
        ' when LOP itself is not applicable.
        If Me.rbtn_ChangeAsDayInMonth.Checked = True Then
            objSalaryStructure.IsLOPFixed = False
        Else
            objSalaryStructure.IsLOPFixed = True
        End If

        If Chk_LOP.Checked Then
            objSalaryStructure.LOPPerHour = txt_LOP.Text
            objSalaryStructure.LOPApplicable = True
        Else
            objSalaryStructure.LOPPerHour = 0
            objSalaryStructure.LOPApplicable = False
        End If

        If chk_OTPerHour.Checked Then
            objSalaryStructure.OTPerHour = txt_OT.Text
            objSalaryStructure.OTApplicable = True
        Else
            objSalaryStructure.OTPerHour = 0
            objSalaryStructure.OTApplicable = False
        End If

        ' Employee and employer PF amounts are both tied to Chk_PF; clearing it zeroes both
        ' together.
        If Chk_PF.Checked Then
            objSalaryStructure.PF = txt_PF.Text
            objSalaryStructure.PFEmployerContribution = txt_EmployerPFContribution.Text
            objSalaryStructure.PFApplicable = True
        Else
            objSalaryStructure.PF = 0
            objSalaryStructure.PFEmployerContribution = 0
            objSalaryStructure.PFApplicable = False
        End If


        If Chk_PT.Checked Then
            objSalaryStructure.PT = txt_PT.Text
            objSalaryStructure.PTApplicable = True
        Else
            objSalaryStructure.PT = 0
            objSalaryStructure.PTApplicable = False
        End If

        If chk_TDS.Checked Then
            objSalaryStructure.TDS = txt_TDS.Text
            objSalaryStructure.TDSApplicable = True
        Else
            objSalaryStructure.TDS = 0
            objSalaryStructure.TDSApplicable = False
        End If

        ' The floating flags are saved as shown. Each is forced unchecked by its checkbox handler
        ' when its component is turned off.
        objSalaryStructure.IsPFFloating = Me.Chk_IsFloatingPF.Checked
        objSalaryStructure.IsPTFloating = Me.Chk_IsFloatingPT.Checked
        objSalaryStructure.IsESICFloating = Me.Chk_IsFloatingESIC.Checked

        ' A fresh error object makes sure a message from an earlier call cannot be mistaken for a
        ' failure of this save.
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If objSalaryStructure.SalaryStructureId <> 0 Then

            eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.UpdateSalaryStructure(objSalaryStructure, objError)
        Else
            ' Only the add path re-enables the Add menus, because only then has the structure
            ' gained an id that child rows can use. Edit and Delete stay off until a grid load
            ' finds rows.
            eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.AddSalaryStructure(objSalaryStructure, objError)
            If objError.Message = "" Then
                AddToolStripMenuItem.Enabled = True
                ToolStripMenuItem1.Enabled = True
            End If
        End If
        ' On failure nothing else changes, and the form stays open with the user's input.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Main.LastAddedId receives this structure's id after a successful save.
            IsDirty = True
            Main.LastAddedId = objSalaryStructure.SalaryStructureId
            MessageBox.Show("Salary Sturcture Details Updated Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' With no OT formula, checking the box re-enables manual entry; with a formula, the box stays
    ''' disabled and the value is recomputed instead.
    ''' </summary>
    Private Sub chk_OTPerHour_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_OTPerHour.CheckedChanged

        If chk_OTPerHour.Checked Then
            ' ReadOnly serves as the "has a formula" marker set by loadDefaults, so formula fields
            ' are never made editable here.
            If Not txt_OT.ReadOnly Then
                txt_OT.Enabled = True
            End If
            Me.UpdateSalaryComponentUsingFormula()

        Else
            ' Unchecking always disables the box and writes 0, which is what btn_Update would save
            ' anyway.
            txt_OT.Enabled = False
            txt_OT.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Also wired to CheckBox3's event, but the body reads only chk_TDS, so that second source just
    ''' re-runs the same check.
    ''' </summary>
    Private Sub chk_TDS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_TDS.CheckedChanged, CheckBox3.CheckedChanged

        If chk_TDS.Checked Then
            If Not txt_TDS.ReadOnly Then
                txt_TDS.Enabled = True
            End If
            Me.UpdateSalaryComponentUsingFormula()
        Else
            txt_TDS.Enabled = False
            txt_TDS.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Besides the amount, the PT floating option is enabled only while PT applies. Turning PT off
    ''' clears that option so it cannot be saved as True.
    ''' </summary>
    Private Sub Chk_PT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_PT.CheckedChanged, CheckBox2.CheckedChanged
        If Chk_PT.Checked Then
            If Not txt_PT.ReadOnly Then
                txt_PT.Enabled = True
            End If
            Me.Chk_IsFloatingPT.Enabled = True
            Me.UpdateSalaryComponentUsingFormula()

        Else
            txt_PT.Enabled = False
            ' Unchecking the floating box here keeps IsPTFloating from being saved for a component
            ' that no longer applies.
            Me.Chk_IsFloatingPT.Enabled = False
            Me.Chk_IsFloatingPT.Checked = False
            txt_PT.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' LOP works like the others, except that its two radio buttons follow the textbox. They can be
    ''' changed only when LOP applies and no LOPPerDay formula exists.
    ''' </summary>
    Private Sub Chk_LOP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_LOP.CheckedChanged, CheckBox5.CheckedChanged
        If Chk_LOP.Checked Then
            ' With a formula loaded, the radio buttons stay in their disabled design-time state
            ' even when LOP is checked.
            If Not txt_LOP.ReadOnly Then
                txt_LOP.Enabled = True
                rbtn_ChangeAsDayInMonth.Enabled = True
                rbtn_IsFixed.Enabled = True
            End If
            Me.UpdateSalaryComponentUsingFormula()
        Else
            txt_LOP.Enabled = False

            txt_LOP.Text = 0
            rbtn_ChangeAsDayInMonth.Enabled = False
            rbtn_IsFixed.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Employee and employer ESIC amounts are switched together. Only the employer textbox's
    ''' ReadOnly flag decides whether both become editable.
    ''' </summary>
    Private Sub chk_esic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_esic.CheckedChanged, CheckBox4.CheckedChanged
        If chk_esic.Checked Then
            If Not txt_EmployerESICContribution.ReadOnly Then
                txt_EmployerESICContribution.Enabled = True
                Txt_ESIC.Enabled = True
            End If
            Me.Chk_IsFloatingESIC.Enabled = True
            Me.UpdateSalaryComponentUsingFormula()
        Else
            txt_EmployerESICContribution.Enabled = False
            Me.Chk_IsFloatingESIC.Enabled = False
            Me.Chk_IsFloatingESIC.Checked = False
            Txt_ESIC.Enabled = False
            Txt_ESIC.Text = 0
            txt_EmployerESICContribution.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' PF mirrors the ESIC handler. The employer textbox's ReadOnly flag gates editing of both PF
    ''' amounts, and clearing PF zeroes both and resets the floating option.
    ''' </summary>
    Private Sub Chk_PF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_PF.CheckedChanged, CheckBox1.CheckedChanged
        If Chk_PF.Checked Then
            If Not txt_EmployerPFContribution.ReadOnly Then
                txt_EmployerPFContribution.Enabled = True
                txt_PF.Enabled = True
            End If
            Me.Chk_IsFloatingPF.Enabled = True
            Me.UpdateSalaryComponentUsingFormula()
        Else
            txt_EmployerPFContribution.Enabled = False
            Me.Chk_IsFloatingPF.Enabled = False
            Me.Chk_IsFloatingPF.Checked = False
            txt_PF.Enabled = False
            txt_EmployerPFContribution.Text = 0
            txt_PF.Text = 0

        End If
    End Sub

    ''' <summary>
    ''' Deletes the earning row that holds the first selected cell, after a Yes/No confirmation. On
    ''' success the grid is reloaded, which also disables Edit and Delete if it becomes empty.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If MessageBox.Show("Are you sure you want to delete?", "Delete Earning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The row is found through SelectedCells(0).RowIndex, so a single selected cell is
            ' enough; its "Id" column gives the key.
            Dim SalaryStructureEarningId As Integer = Dg_Earnings.Rows(Dg_Earnings.SelectedCells(0).RowIndex).Cells("Id").Value
            eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.DeleteSalaryEarning(SalaryStructureEarningId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Salary Earning Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateEarningDatagrid()
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Loads the deduction rows for the current structure id into the grid. On error it shows the
    ''' message and leaves both the grid and the menu states as they were.
    ''' </summary>
    Private Sub PopulateDeductableDatagrid()
        ' This local view shadows the field, so the formula list held in objDataView is never
        ' overwritten by grid data.
        Dim objDataView As New DataView
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetSalaryDeductableListBySalaryStructureId(objDataView, objSalaryStructure.SalaryStructureId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Dg_Deductions.DataSource = objDataView
            ' Edit and Delete for deductions are usable only when at least one row exists, which
            ' keeps SelectedRows(0) and SelectedCells(0) valid in their handlers.
            If objDataView.Count = 0 Then
                ToolStripMenuItem2.Enabled = False
                ToolStripMenuItem3.Enabled = False
            Else
                ToolStripMenuItem2.Enabled = True
                ToolStripMenuItem3.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as PopulateDeductableDatagrid, for earnings; the row count decides whether the
    ''' earning Edit and Delete items are enabled.
    ''' </summary>
    Private Sub PopulateEarningDatagrid()
        Dim objDataView As New DataView
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.GetSalaryEarningListBySalaryStructureId(objDataView, objSalaryStructure.SalaryStructureId, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Dg_Earnings.DataSource = objDataView
            If objDataView.Count = 0 Then
                EditToolStripMenuItem.Enabled = False
                DeleteToolStripMenuItem.Enabled = False
            Else
                EditToolStripMenuItem.Enabled = True
                DeleteToolStripMenuItem.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deduction delete, keyed by the "Id1" column of the row holding the first selected cell. The
    ''' grid is reloaded only when the library reports no error.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If MessageBox.Show("Are you sure you want to delete?", "Delete Deductable", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The variable is named for earnings, but it holds the deduction key passed to
            ' DeleteSalaryDeductable.
            Dim SalaryStructureEarningId As Integer = Dg_Deductions.Rows(Dg_Deductions.SelectedCells(0).RowIndex).Cells("Id1").Value
            eTimeTrackLiteLibrary.Manage.SalaryStructureManagement.DeleteSalaryDeductable(SalaryStructureEarningId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Salary Deductable Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDeductableDatagrid()
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Highlights the deduction row whose Id1 equals Main.LastAddedId. If no row matches, it falls
    ''' back to selecting the first row.
    ''' </summary>
    Private Sub SelectrowinDeduction()
        Dim count As Integer = 0
        ' Row 0 is deselected first because binding usually selects it, and leaving it selected
        ' would show two highlighted rows.
        If Dg_Deductions.RowCount > 0 Then
            Dg_Deductions.Rows(0).Selected = False
        End If
        Dim dgvr As DataGridViewRow
        For Each dgvr In Dg_Deductions.Rows
            ' count follows the loop position, so Rows(count) is the same row as dgvr. CInt
            ' converts the bound cell value for the comparison.
            If CInt(Dg_Deductions.Rows(count).Cells("Id1").Value) = Main.LastAddedId Then
                Dg_Deductions.Rows(count).Selected = True
                Exit Sub
            End If
            count += 1
        Next
        ' If no id matches, the first row is selected again so that the grid is never left without
        ' a selection.
        If Dg_Deductions.RowCount > 0 Then
            Dg_Deductions.Rows(0).Selected = True
        End If


    End Sub
    ''' <summary>
    ''' Reads all payroll formulas and keeps the ones it recognises. Each match stores the
    ''' expression and locks the matching textbox with ReadOnly and disabled, which marks that field
    ''' as computed for the rest of the form.
    ''' </summary>
    Private Sub loadDefaults()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.GetPayrollFormulaList(objDataView, objError)

        ' Names are compared after Trim, so padded values still match. If a name appears twice,
        ' the later row wins. Names not listed here are ignored, and their fields stay editable.
        For count As Integer = 0 To objDataView.Count - 1
            ' Note the mapping: PFEmployee and PFEmployer lock txt_PF and
            ' txt_EmployerPFContribution, ESICEmployee and ESICEmployer lock Txt_ESIC and
            ' txt_EmployerESICContribution, and LOPPerDay locks txt_LOP.
            If Trim(objDataView(count)("FormulaName")) = "HRA" Then
                HRAFormula = objDataView(count)("FormulaValue")
                txt_HRA.ReadOnly = True
                txt_HRA.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "DA" Then
                DAFormula = objDataView(count)("FormulaValue")
                txt_DA.ReadOnly = True
                txt_DA.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "Conveyance" Then
                ConveyanceFormula = objDataView(count)("FormulaValue")
                txt_Conveyance.ReadOnly = True
                txt_Conveyance.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "OTPerHour" Then
                OTPerHourFormula = objDataView(count)("FormulaValue")
                txt_OT.ReadOnly = True
                txt_OT.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "PT" Then
                PTFormula = objDataView(count)("FormulaValue")
                txt_PT.ReadOnly = True
                txt_PT.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "TDS" Then
                TDSFormula = objDataView(count)("FormulaValue")
                txt_TDS.ReadOnly = True
                txt_TDS.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "PFEmployee" Then
                PFEmployeeFormula = objDataView(count)("FormulaValue")
                txt_PF.ReadOnly = True
                txt_PF.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "PFEmployer" Then
                PFEmployerFormula = objDataView(count)("FormulaValue")
                txt_EmployerPFContribution.ReadOnly = True
                txt_EmployerPFContribution.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "ESICEmployee" Then
                ESICEmployeeFormula = objDataView(count)("FormulaValue")
                Txt_ESIC.ReadOnly = True
                Txt_ESIC.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "ESICEmployer" Then
                ESICEmployerFormula = objDataView(count)("FormulaValue")
                txt_EmployerESICContribution.ReadOnly = True
                txt_EmployerESICContribution.Enabled = False
            ElseIf Trim(objDataView(count)("FormulaName")) = "LOPPerDay" Then
                LOPPerDayFormula = objDataView(count)("FormulaValue")
                txt_LOP.ReadOnly = True
                txt_LOP.Enabled = False
            End If
        Next


    End Sub

    Private Sub txt_basic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_basic.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    ''' <summary>
    ''' Shared key filter for the numeric textboxes. A key is swallowed by setting Handled unless it
    ''' is a digit, Backspace or a period.
    ''' </summary>
    Private Sub ValidateTextBoxForNumericValue(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Character codes 48 to 57 are the digits 0 to 9, so every other key is marked as handled
        ' and dropped.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.Handled = True
        End If
        ' Code 8 (Backspace) and 46 (period) are let through again, so users can correct input and
        ' type decimals such as 1250.50.
        If (Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' An empty box is replaced by 0 so that the formulas never receive an empty B value. That
    ''' assignment raises this event again, and the recompute then runs with "0".
    ''' </summary>
    Private Sub txt_basic_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_basic.TextChanged
        If txt_basic.Text = "" Then
            txt_basic.Text = 0
        End If
        Me.UpdateSalaryComponentUsingFormula()
     

    End Sub
    ''' <summary>
    ''' Builds the variable table from the current basic, conveyance, DA and HRA text, then
    ''' evaluates each formula whose textbox is read-only. Any evaluation error writes 0 into that
    ''' field.
    ''' </summary>
    Private Sub UpdateSalaryComponentUsingFormula()
        ' The table is rebuilt on each call, so it always reflects the textboxes at that moment.
        ' B, C, D and H are the keys passed to EvaluateExpression together with each formula.
        m_Primatives = New Hashtable()
        m_Primatives.Add("B", Trim(txt_basic.Text))
        m_Primatives.Add("C", Trim(txt_Conveyance.Text))
        m_Primatives.Add("D", Trim(txt_DA.Text))
        m_Primatives.Add("H", Trim(txt_HRA.Text))

        ' HRA, DA and Conveyance are recomputed whenever they have a formula. Setting their Text
        ' raises their TextChanged handlers, which call this method again with a rebuilt table, so
        ' later formulas can see the new values.
        If txt_HRA.ReadOnly Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_HRA.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(HRAFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_HRA.Text = 0
            End If
        End If
        If txt_DA.ReadOnly = True Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_DA.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(DAFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_DA.Text = 0
            End If
        End If
        If txt_Conveyance.ReadOnly = True Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_Conveyance.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(ConveyanceFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_Conveyance.Text = 0
            End If
        End If
        ' The optional components are computed only while their checkbox is ticked; otherwise
        ' their handlers have already set them to 0.
        If txt_OT.ReadOnly = True And chk_OTPerHour.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_OT.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(OTPerHourFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_OT.Text = 0
            End If
        End If
        If txt_PT.ReadOnly = True And Chk_PT.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_PT.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(PTFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_PT.Text = 0
            End If
        End If
        If txt_TDS.ReadOnly = True And chk_TDS.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_TDS.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(TDSFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_TDS.Text = 0
            End If
        End If
        If txt_PF.ReadOnly = True And Chk_PF.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_PF.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(PFEmployeeFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_PF.Text = 0
            End If
        End If
        If txt_EmployerPFContribution.ReadOnly = True And Chk_PF.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_EmployerPFContribution.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(PFEmployerFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_EmployerPFContribution.Text = 0
            End If
        End If
        If Txt_ESIC.ReadOnly = True And chk_esic.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Txt_ESIC.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(ESICEmployeeFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                Txt_ESIC.Text = 0
            End If
        End If
        If txt_EmployerESICContribution.ReadOnly = True And chk_esic.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_EmployerESICContribution.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(ESICEmployerFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_EmployerESICContribution.Text = 0
            End If
        End If
        If txt_LOP.ReadOnly = True And Chk_LOP.Checked Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            txt_LOP.Text = eTimeTrackLiteLibrary.Manage.PayrollFormulaManagement.EvaluateExpression(LOPPerDayFormula, m_Primatives, objError)
            If objError.Message <> "" Then
                txt_LOP.Text = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every numeric entry box, and several extra designer textboxes wired alongside, goes through
    ''' the same digit, Backspace and period filter.
    ''' </summary>
    Private Sub txt_Conveyance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Conveyance.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_DA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_DA.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_EmployerESICContribution_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_EmployerESICContribution.KeyPress, TextBox4.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_EmployerPFContribution_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_EmployerPFContribution.KeyPress, TextBox2.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_HRA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_HRA.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub Txt_ESIC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_ESIC.KeyPress, TextBox6.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_LOP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LOP.KeyPress, TextBox1.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_OT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_OT.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_PF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_PF.KeyPress, TextBox3.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_TDS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_TDS.KeyPress, TextBox7.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    Private Sub txt_PT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_PT.KeyPress, TextBox5.KeyPress
        Me.ValidateTextBoxForNumericValue(e)
    End Sub

    ''' <summary>
    ''' HRA, DA and Conveyance also feed the formula table, so editing or recomputing any of them
    ''' triggers a full recompute. Blank text becomes 0 first, which raises this event once more.
    ''' </summary>
    Private Sub txt_HRA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_HRA.TextChanged
        If txt_HRA.Text = "" Then
            txt_HRA.Text = 0
        End If

        Me.UpdateSalaryComponentUsingFormula()
    End Sub

    Private Sub txt_DA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_DA.TextChanged
        If txt_DA.Text = "" Then
            txt_DA.Text = "0"
        End If

        Me.UpdateSalaryComponentUsingFormula()
    End Sub

    Private Sub txt_Conveyance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Conveyance.TextChanged
        If txt_Conveyance.Text = "" Then
            txt_Conveyance.Text = "0"
        End If
       
        Me.UpdateSalaryComponentUsingFormula()
    End Sub
    ''' <summary>
    ''' Declared without a type, so it is an Object holding a Hashtable and its Add calls are
    ''' late-bound. UpdateSalaryComponentUsingFormula replaces it on every call.
    ''' </summary>
    Private m_Primatives = New Hashtable()
   
End Class
