' Lets the user pick, for each payroll component, either manual entry or a stored formula, and
' keeps the stored formula rows in line with that choice. On load the existing rows are read once
' into a view. Each matching row switches its component to formula mode and fills a raw expression
' field and a readable text box. Builder buttons, usable only in formula mode, open a modal
' formula builder whose result replaces both. Saving walks the components in a fixed order: it
' adds or updates a row for each one in formula mode, deletes the rows of each one in manual mode,
' and stops at the first error.
Imports eTimeTrackLiteLibrary
''' <summary>
''' PF and ESIC each have one mode dropdown shared by an employee formula and an employer formula,
''' so their two rows are always loaded, saved and deleted under the same mode.
''' </summary>
Public Class frmPayrollFormulasettings
    ''' <summary>
    ''' Each of these eleven fields holds a formula in the form that is saved, as read from the
    ''' FormulaValue column or returned by the builder's expr. The matching text box shows a
    ''' readable form and is only tested for emptiness before saving.
    ''' </summary>
    Dim HRAFormula As String = ""
    Dim DAFormula As String = ""
    Dim ConveyanceFormula As String = ""
    Dim PTFormula As String = ""
    Dim TDSFormula As String = ""
    Dim PFEmployeeFormula As String = ""
    Dim PFEmployerFormula As String = ""
    Dim ESICEmployeeFormula As String = ""
    Dim ESICEmployerFormula As String = ""
    Dim OTPerHourFormula As String = ""
    Dim LOPPerDayFormula As String = ""
    ''' <summary>
    ''' Shared error holder. Load and the save button replace it with a new instance before each
    ''' run, and the save helpers receive it by reference.
    ''' </summary>
    Dim ObjError As New Data.Common.ErrorObj
    ''' <summary>
    ''' Filled once on load and not refreshed after saving, so it reflects only the rows that
    ''' existed when the window opened. CheckFormulaExistsOrNot scans it.
    ''' </summary>
    Dim objDataView As New DataView
    ''' <summary>
    ''' Names of rows added while this window is open.
    ''' </summary>
    Dim AddedFormulaNames As New System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' Every component starts in Manual mode and switches to Formula only when a row with its name
    ''' is found, so a component with no row stays manual.
    ''' </summary>
    Private Sub frmPayrollsettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        drp_ConveyanceSettingType.Text = "Manual"
        drp_HRASettingType.Text = "Manual"
        drp_DASettingType.Text = "Manual"
        drp_PFSettingType.Text = "Manual"
        drp_PTSettingType.Text = "Manual"
        drp_ESICSettingType.Text = "Manual"
        drp_TDSSettingType.Text = "Manual"
        drp_OtPerHourSettingType.Text = "Manual"
        drp_LOPPerDaySettingType.Text = "Manual"
        ObjError = New Data.Common.ErrorObj
        Manage.PayrollFormulaManagement.GetPayrollFormulaList(objDataView, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            ' The save button is disabled on a failed read because every component is still shown
            ' as Manual here, and saving in Manual mode deletes each component's row.
            Button10.Enabled = False
            Exit Sub
        End If

        ' Names are trimmed before matching, so padded names in the column still match. A name
        ' matching none of the eleven is ignored, and if two rows share a name the later one wins.
        For i = 0 To objDataView.Count - 1
            If Trim(objDataView(i).Item("FormulaName")) = "HRA" Then
                HRAFormula = objDataView(i).Item("FormulaValue")
                drp_HRASettingType.Text = "Formula"
                ' The stored expression uses the single capitals B, D, C and H. The chain expands
                ' them to Basic, DA, Conveyance and HRA for display, so "B*0.4" becomes
                ' "Basic*0.4" and "B+D" becomes "Basic+DA". Replace is case-sensitive, and no
                ' expansion contains a later code letter as a capital, so no code is expanded
                ' twice.
                txt_HRAFormula.Text = HRAFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "DA" Then
                DAFormula = objDataView(i).Item("FormulaValue")
                drp_DASettingType.Text = "Formula"
                txt_DAFormula.Text = DAFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "Conveyance" Then
                ConveyanceFormula = objDataView(i).Item("FormulaValue")
                drp_ConveyanceSettingType.Text = "Formula"
                txt_ConveyanceFormula.Text = ConveyanceFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "PT" Then
                PTFormula = objDataView(i).Item("FormulaValue")
                drp_PTSettingType.Text = "Formula"
                txt_PTFormula.Text = PTFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "TDS" Then
                TDSFormula = objDataView(i).Item("FormulaValue")
                drp_TDSSettingType.Text = "Formula"
                txt_TDSFormula.Text = TDSFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "PFEmployee" Then
                PFEmployeeFormula = objDataView(i).Item("FormulaValue")
                drp_PFSettingType.Text = "Formula"
                txt_PFEmployeeFormula.Text = PFEmployeeFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "PFEmployer" Then
                PFEmployerFormula = objDataView(i).Item("FormulaValue")
                ' Both PF rows drive the one PF dropdown, so a single PF row is enough to put PF
                ' in Formula mode. The same holds for the two ESIC rows below.
                drp_PFSettingType.Text = "Formula"
                txt_PFEmployerFormula.Text = PFEmployerFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "ESICEmployee" Then
                ESICEmployeeFormula = objDataView(i).Item("FormulaValue")
                drp_ESICSettingType.Text = "Formula"
                txt_ESICEmployeeFormula.Text = ESICEmployeeFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "ESICEmployer" Then
                ESICEmployerFormula = objDataView(i).Item("FormulaValue")
                drp_ESICSettingType.Text = "Formula"
                txt_ESICEmployerFormula.Text = ESICEmployerFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "OTPerHour" Then
                OTPerHourFormula = objDataView(i).Item("FormulaValue")
                drp_OtPerHourSettingType.Text = "Formula"
                txt_OTPerHourFormula.Text = OTPerHourFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            ElseIf Trim(objDataView(i).Item("FormulaName")) = "LOPPerDay" Then
                LOPPerDayFormula = objDataView(i).Item("FormulaValue")
                drp_LOPPerDaySettingType.Text = "Formula"
                txt_LOPPerDayFormula.Text = LOPPerDayFormula.Replace("B", "Basic").Replace("D", "DA").Replace("C", "Conveyance").Replace("H", "HRA")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens the builder modally with its DA, HRA and Conveyance buttons disabled, so an HRA
    ''' formula cannot be built from those components. The readable text and the raw expr are copied
    ''' only if the builder reports IsDirty; otherwise the current formula stays.
    ''' </summary>
    Private Sub btn_HraFormula_Click(sender As Object, e As EventArgs) Handles btn_HraFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.btn_DA.Enabled = False
        objFormula.Btn_HRA.Enabled = False
        objFormula.btn_Conveyance.Enabled = False
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_HRAFormula.Text = objFormula.txt_Formula.Text
            HRAFormula = objFormula.expr
        End If
    End Sub
    ''' <summary>
    ''' Only the Conveyance button is disabled, so a conveyance formula cannot refer to itself. The
    ''' same IsDirty rule decides whether anything is copied back.
    ''' </summary>
    Private Sub btn_ConveyanceFormula_Click(sender As Object, e As EventArgs) Handles btn_ConveyanceFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.btn_Conveyance.Enabled = False
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_ConveyanceFormula.Text = objFormula.txt_Formula.Text
            ConveyanceFormula = objFormula.expr
        End If
    End Sub
    ''' <summary>
    ''' DA and Conveyance are disabled in the builder, so a DA formula cannot use itself or
    ''' conveyance.
    ''' </summary>
    Private Sub btn_DAFormula_Click(sender As Object, e As EventArgs) Handles btn_DAFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.btn_DA.Enabled = False
        objFormula.btn_Conveyance.Enabled = False
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_DAFormula.Text = objFormula.txt_Formula.Text
            DAFormula = objFormula.expr
        End If
    End Sub
    ''' <summary>
    ''' No builder buttons are disabled here, nor for TDS, PF, ESIC, OT per hour or LOP per day. Any
    ''' component the builder offers can be used.
    ''' </summary>
    Private Sub btn_PTFormula_Click(sender As Object, e As EventArgs) Handles btn_PTFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_PTFormula.Text = objFormula.txt_Formula.Text
            PTFormula = objFormula.expr
        End If
    End Sub
    Private Sub btn_TDSFormula_Click(sender As Object, e As EventArgs) Handles btn_TDSFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_TDSFormula.Text = objFormula.txt_Formula.Text
            TDSFormula = objFormula.expr
        End If
    End Sub
    Private Sub btn_PFEmployeeFormula_Click(sender As Object, e As EventArgs) Handles btn_PFEmployeeFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_PFEmployeeFormula.Text = objFormula.txt_Formula.Text
            PFEmployeeFormula = objFormula.expr
        End If
    End Sub
    Private Sub btn_PFEmployerFormula_Click(sender As Object, e As EventArgs) Handles btn_PFEmployerFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_PFEmployerFormula.Text = objFormula.txt_Formula.Text
            PFEmployerFormula = objFormula.expr
        End If
    End Sub
    Private Sub btn_ESICEmployeeFormula_Click(sender As Object, e As EventArgs) Handles btn_ESICEmployeeFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_ESICEmployeeFormula.Text = objFormula.txt_Formula.Text
            ESICEmployeeFormula = objFormula.expr
        End If
    End Sub
    Private Sub btn_ESICEmployerFormula_Click(sender As Object, e As EventArgs) Handles btn_ESICEmployerFormula.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_ESICEmployerFormula.Text = objFormula.txt_Formula.Text
            ESICEmployerFormula = objFormula.expr
        End If
    End Sub

    ''' <summary>
    ''' The builder button is usable only in Formula mode. In Manual mode the field keeps its old
    ''' formula, but saving deletes the row instead of storing it.
    ''' </summary>
    Private Sub drp_HRASettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_HRASettingType.SelectedIndexChanged
        If drp_HRASettingType.Text = "Formula" Then
            btn_HraFormula.Enabled = True
        Else
            btn_HraFormula.Enabled = False
        End If
    End Sub

    Private Sub drp_ConveyanceSettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_ConveyanceSettingType.SelectedIndexChanged
        If drp_ConveyanceSettingType.Text = "Formula" Then
            btn_ConveyanceFormula.Enabled = True
        Else
            btn_ConveyanceFormula.Enabled = False
        End If
    End Sub

    Private Sub drp_DASettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_DASettingType.SelectedIndexChanged
        If drp_DASettingType.Text = "Formula" Then
            btn_DAFormula.Enabled = True
        Else
            btn_DAFormula.Enabled = False
        End If
    End Sub

    Private Sub drp_PTSettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_PTSettingType.SelectedIndexChanged
        If drp_PTSettingType.Text = "Formula" Then
            btn_PTFormula.Enabled = True
        Else
            btn_PTFormula.Enabled = False
        End If
    End Sub

    Private Sub drp_TDSSettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_TDSSettingType.SelectedIndexChanged
        If drp_TDSSettingType.Text = "Formula" Then
            btn_TDSFormula.Enabled = True
        Else
            btn_TDSFormula.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One dropdown governs both ESIC buttons, matching SaveESICFormula, which saves or deletes the
    ''' two rows together.
    ''' </summary>
    Private Sub drp_ESICSettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_ESICSettingType.SelectedIndexChanged
        If drp_ESICSettingType.Text = "Formula" Then
            btn_ESICEmployeeFormula.Enabled = True
            btn_ESICEmployerFormula.Enabled = True
        Else
            btn_ESICEmployeeFormula.Enabled = False
            btn_ESICEmployerFormula.Enabled = False
        End If
    End Sub

    Private Sub drp_PFSettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_PFSettingType.SelectedIndexChanged
        If drp_PFSettingType.Text = "Formula" Then
            btn_PFEmployeeFormula.Enabled = True
            btn_PFEmployerFormula.Enabled = True
        Else
            btn_PFEmployeeFormula.Enabled = False
            btn_PFEmployerFormula.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The button stays disabled during the save and after success, and is re-enabled only on an
    ''' error. Steps run in a fixed order: HRA, DA, Conveyance, PT, TDS, PF, OT per hour, LOP per
    ''' day, ESIC. The first error shows its message and skips the rest. Earlier steps are not
    ''' undone, so if PT fails, the HRA, DA and Conveyance rows are already stored or deleted.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Button10.Enabled = False
        ' A fresh error object, so a message left from a previous failed attempt does not stop the
        ' first step.
        ObjError = New Data.Common.ErrorObj
        SaveHRAFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        SaveDAFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        SaveConveyanceFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        SavePTFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        SaveTDSFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        SavePFFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        SaveOTPerHourFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If
        ' LOP per day is saved before ESIC, so an ESIC validation error still leaves the OT and
        ' LOP changes stored.
        SaveLOPPerDayFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        SaveESICFormula(ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK)
            Button10.Enabled = True
            Exit Sub
        End If

        ' The window closes only after every step succeeds, so AddedFormulaNames is reused only by
        ' a retry after a failed attempt in the same window.
        MessageBox.Show("Payroll Formulas saved successfully.", "Success", MessageBoxButtons.OK)
        Me.Close()

    End Sub
    ''' <summary>
    ''' Linear scan of the rows loaded when the window opened, returning False on an empty view.
    ''' Unlike Load, it compares the untrimmed stored name with the given one.
    ''' </summary>
    Public Function CheckFormulaExistsOrNot(FormulaName As String) As Boolean
        For i = 0 To objDataView.Count - 1
            If objDataView(i).Item("FormulaName") = FormulaName Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Updates a row if the name was present when the window loaded or was added since, and adds
    ''' one otherwise.
    ''' </summary>
    Private Sub SaveFormula(objPayrollFormula As Data.Master.PayrollFormula, ByRef ObjError As Data.Common.ErrorObj)
        ' Assigning a new error object through the ByRef parameter replaces the caller's object
        ' and clears any earlier message before the add or update.
        ObjError = New Data.Common.ErrorObj
        ' Rows added earlier in this window are not in objDataView, so the name list routes them
        ' to an update. For example, a first save adds HRA and then fails on DA; the next click
        ' finds HRA in AddedFormulaNames and updates it rather than adding it again.
        If CheckFormulaExistsOrNot(objPayrollFormula.FormulaName) OrElse AddedFormulaNames.Contains(objPayrollFormula.FormulaName) Then
            Manage.PayrollFormulaManagement.UpdatePayrollFormula(objPayrollFormula, ObjError)
        Else
            Manage.PayrollFormulaManagement.AddPayrollFormula(objPayrollFormula, ObjError)
            ' The name is recorded only after a successful add, so a failed add is tried again as
            ' an add.
            If ObjError.Message = "" Then AddedFormulaNames.Add(objPayrollFormula.FormulaName)
        End If
    End Sub

    ''' <summary>
    ''' Only the name is passed to the delete call; the value that callers set is not used. It is
    ''' called whether or not a row with that name exists.
    ''' </summary>
    Private Sub DeleteFormula(objPayrollFormula As Data.Master.PayrollFormula, ByRef ObjError As Data.Common.ErrorObj)
        ObjError = New Data.Common.ErrorObj
        Manage.PayrollFormulaManagement.DeletePayrollFormula(objPayrollFormula.FormulaName, ObjError)
    End Sub
    ''' <summary>
    ''' In Formula mode with an empty text box, this sets a validation message and saves nothing. In
    ''' Formula mode otherwise, it stores the raw HRAFormula field under the name HRA. In Manual
    ''' mode it deletes that row. The DA, Conveyance, PT, TDS, OT per hour and LOP per day methods
    ''' below follow the same pattern.
    ''' </summary>
    Private Sub SaveHRAFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_HRASettingType.Text = "Formula" Then
            ' Emptiness is judged from the text box, while the saved value is the field. Load and
            ' the builder always set the two together.
            If txt_HRAFormula.Text = "" Then
                ' The message is written into the caller's error object, which Button10_Click
                ' checks to stop the sequence.
                ObjError.Message = "Please Specify HRA Formula."
            Else
                objPayrollFormula.FormulaName = "HRA"
                objPayrollFormula.FormulaValue = HRAFormula
                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "HRA"
            objPayrollFormula.FormulaValue = HRAFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub

    Private Sub SaveDAFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_DASettingType.Text = "Formula" Then
            If txt_DAFormula.Text = "" Then
                ObjError.Message = "Please Specify DA Formula."
            Else
                objPayrollFormula.FormulaName = "DA"
                objPayrollFormula.FormulaValue = DAFormula
                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "DA"
            objPayrollFormula.FormulaValue = DAFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub
    Private Sub SaveConveyanceFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_ConveyanceSettingType.Text = "Formula" Then
            If txt_ConveyanceFormula.Text = "" Then
                ObjError.Message = "Please Specify Conveyance Formula."
            Else
                objPayrollFormula.FormulaName = "Conveyance"
                objPayrollFormula.FormulaValue = ConveyanceFormula
                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "Conveyance"
            objPayrollFormula.FormulaValue = ConveyanceFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub

    Private Sub SavePTFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_PTSettingType.Text = "Formula" Then
            If txt_PTFormula.Text = "" Then
                ObjError.Message = "Please Specify PT Formula."
            Else
                objPayrollFormula.FormulaName = "PT"
                objPayrollFormula.FormulaValue = PTFormula
                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "PT"
            objPayrollFormula.FormulaValue = PTFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub

    Private Sub SaveTDSFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_TDSSettingType.Text = "Formula" Then
            If txt_TDSFormula.Text = "" Then
                ObjError.Message = "Please Specify TDS Formula."
            Else

                objPayrollFormula.FormulaName = "TDS"
                objPayrollFormula.FormulaValue = TDSFormula

                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "TDS"
            objPayrollFormula.FormulaValue = TDSFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub
    ''' <summary>
    ''' Both PF text boxes must be filled before either formula is saved, so a missing employer
    ''' formula also blocks the employee one.
    ''' </summary>
    Private Sub SavePFFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_PFSettingType.Text = "Formula" Then
            If txt_PFEmployeeFormula.Text = "" Then
                ObjError.Message = "Please Specify PFEmployee Formula."
            ElseIf txt_PFEmployerFormula.Text = "" Then
                ObjError.Message = "Please Specify PFEmployer Formula."

            Else

                objPayrollFormula.FormulaName = "PFEmployee"
                objPayrollFormula.FormulaValue = PFEmployeeFormula

                ' The employee row is written first, and the employer row is skipped if that write
                ' fails. The one object is reused, with its name and value overwritten.
                SaveFormula(objPayrollFormula, ObjError)
                If ObjError.Message <> "" Then Exit Sub

                objPayrollFormula.FormulaName = "PFEmployer"
                objPayrollFormula.FormulaValue = PFEmployerFormula

                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            ' Manual mode deletes both PF rows. The employer delete runs only if the employee
            ' delete reported no error.
            objPayrollFormula.FormulaName = "PFEmployee"
            objPayrollFormula.FormulaValue = PFEmployeeFormula
            DeleteFormula(objPayrollFormula, ObjError)
            If ObjError.Message <> "" Then Exit Sub
            objPayrollFormula.FormulaName = "PFEmployer"
            objPayrollFormula.FormulaValue = PFEmployerFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors SavePFFormula for the two ESIC rows: both text boxes are required, the employee row
    ''' goes first, and Manual mode deletes both. This is the last step of the save sequence.
    ''' </summary>
    Private Sub SaveESICFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_ESICSettingType.Text = "Formula" Then
            If txt_ESICEmployeeFormula.Text = "" Then
                ObjError.Message = "Please Specify ESICEmployee Formula."
            ElseIf txt_ESICEmployerFormula.Text = "" Then
                ObjError.Message = "Please Specify ESICEmployer Formula."

            Else

                objPayrollFormula.FormulaName = "ESICEmployee"
                objPayrollFormula.FormulaValue = ESICEmployeeFormula

                SaveFormula(objPayrollFormula, ObjError)
                If ObjError.Message <> "" Then Exit Sub

                objPayrollFormula.FormulaName = "ESICEmployer"
                objPayrollFormula.FormulaValue = ESICEmployerFormula

                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "ESICEmployee"
            objPayrollFormula.FormulaValue = ESICEmployeeFormula
            DeleteFormula(objPayrollFormula, ObjError)
            If ObjError.Message <> "" Then Exit Sub
            objPayrollFormula.FormulaName = "ESICEmployer"
            objPayrollFormula.FormulaValue = ESICEmployerFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub
    Private Sub SaveOTPerHourFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_OtPerHourSettingType.Text = "Formula" Then
            If txt_OTPerHourFormula.Text = "" Then
                ObjError.Message = "Please Specify OT Per Hour Formula."
            Else
                objPayrollFormula.FormulaName = "OTPerHour"
                objPayrollFormula.FormulaValue = OTPerHourFormula
                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "OTPerHour"
            objPayrollFormula.FormulaValue = OTPerHourFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub
    Private Sub SaveLOPPerDayFormula(ByRef ObjError As Data.Common.ErrorObj)
        Dim objPayrollFormula As New Data.Master.PayrollFormula
        If drp_LOPPerDaySettingType.Text = "Formula" Then
            If txt_LOPPerDayFormula.Text = "" Then
                ObjError.Message = "Please Specify LOP Per Day Formula."
            Else
                objPayrollFormula.FormulaName = "LOPPerDay"
                objPayrollFormula.FormulaValue = LOPPerDayFormula
                SaveFormula(objPayrollFormula, ObjError)
            End If
        Else
            objPayrollFormula.FormulaName = "LOPPerDay"
            objPayrollFormula.FormulaValue = LOPPerDayFormula
            DeleteFormula(objPayrollFormula, ObjError)
        End If
    End Sub
    ''' <summary>
    ''' Closes without saving, so formulas changed only in the fields and text boxes are discarded.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Same modal builder flow for OT per hour. The field and text box change only when the builder
    ''' reports IsDirty.
    ''' </summary>
    Private Sub btn_OtperHour_Click(sender As Object, e As EventArgs) Handles btn_OtperHour.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_OTPerHourFormula.Text = objFormula.txt_Formula.Text
            OTPerHourFormula = objFormula.expr
        End If
    End Sub

    Private Sub btnLOPPerDay_Click(sender As Object, e As EventArgs) Handles btnLOPPerDay.Click
        Dim objFormula As New frmFormulaBuilder
        objFormula.Owner = Me
        objFormula.ShowDialog()
        If objFormula.IsDirty Then
            txt_LOPPerDayFormula.Text = objFormula.txt_Formula.Text
            LOPPerDayFormula = objFormula.expr
        End If
    End Sub

    ''' <summary>
    ''' Enables the LOP per day builder button only in Formula mode, as for the other components.
    ''' </summary>
    Private Sub drp_LOPPerDaySettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_LOPPerDaySettingType.SelectedIndexChanged
        If drp_LOPPerDaySettingType.Text = "Formula" Then
            btnLOPPerDay.Enabled = True
        Else
            btnLOPPerDay.Enabled = False
        End If
    End Sub

    Private Sub drp_OtPerHourSettingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_OtPerHourSettingType.SelectedIndexChanged
        If drp_OtPerHourSettingType.Text = "Formula" Then
            btn_OtperHour.Enabled = True
        Else
            btn_OtperHour.Enabled = False
        End If
    End Sub
End Class
