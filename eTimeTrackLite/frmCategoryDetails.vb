' Shows and saves one attendance category, for both adding and editing, in a single dialog. The
' caller sets objCategory first; a CategoryId of 0 means a new record, and any other id is loaded
' back into the controls. On load, the dropdown lists and defaults are filled in, and then
' LoadDetails overwrites them with the stored values. On save, btn_Save_Click copies every control
' back into objCategory as numbers and -1/0 flags. It then calls the add or update routine, writes
' an audit entry marked "Success." or "Failure.", and closes the form only when the call
' succeeded. The CheckedChanged handlers keep each input enabled only while its checkbox is
' ticked.
Imports eTimeTrackLiteLibrary.Utilities
Public Class frmCategoryDetails
    ''' <summary>
    ''' Must be assigned by the caller before the form loads; its CategoryId decides between add and
    ''' update, and it is the object that both LoadDetails and btn_Save_Click fill.
    ''' </summary>
    Public objCategory As eTimeTrackLiteLibrary.Data.Master.Category
    ''' <summary>
    ''' Receives error text from the library calls; an empty Message is read as success.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Set to True only after a successful add or update, so the opener can tell whether anything
    ''' changed after the dialog closes.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private Sub frmCategoryDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lists must be filled before the defaults below are set, because SelectedItem only
        ' takes a value that is already in the list.
        LoadOverTimeFormula()
        LoadWeekOff()
        drp_OTFormula.SelectedItem = "Out Punch - Shift End Time"
        drp_DayType.Text = "Half Day"
        drp_continousDayCount.Text = 3
        ' Defaults are set first so that a new category starts from them; for an existing one,
        ' LoadDetails replaces them with the stored values.
        If (objCategory.CategoryId <> 0) Then
            ' The category with id 1 keeps its names fixed: they can't be edited here, though the
            ' rest of its settings can.
            If (objCategory.CategoryId = 1) Then
                txt_CategoryFName.Enabled = False
                txt_CategorySName.Enabled = False
            End If
            btn_Save.Text = "Update"
            LoadDetails()
        End If

    End Sub
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' A fresh ErrorObj is created so that a message left over from an earlier attempt can't
        ' make this save look like a failure.
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objCategory.CategoryFName = Trim(txt_CategoryFName.Text)
        objCategory.CategorySName = Trim(txt_CategorySName.Text)
        objCategory.OvertimeFormula = drp_OTFormula.SelectedItem
        objCategory.MinOT = Trim(txt_MinOT.Text)
        If (chk_MaxOT.Checked) Then
            objCategory.MaxOT = Trim(txt_MaxOTMin.Text)
        Else
            objCategory.MaxOT = 0
        End If

        ' CInt of a Boolean gives -1 for True and 0 for False, so every flag built this way is
        ' stored as -1 or 0.
        objCategory.ChkMarkHalfDayLate = CInt(chk_MarkHalfDayLate.Checked)
        objCategory.ChkMarkEarlyGoing = CInt(chk_MarkEarlyGoing.Checked)
        ' Minute values are kept only when their checkbox is ticked; an unticked box stores 0.
        ' LoadDetails treats 0 as "off" when it reads the value back.
        If (chk_MarkHalfDayLate.Checked) Then
            objCategory.MarkHalfDayLateMins = Trim(txt_MarkHalfDayLateMins.Text)
        Else
            objCategory.MarkHalfDayLateMins = 0
        End If
        If (chk_MarkEarlyGoing.Checked) Then
            objCategory.MarkHalfDayEarlyGoingMins = Trim(txt_MarkEarlyGoingMins.Text)
        Else
            objCategory.MarkHalfDayEarlyGoingMins = 0
        End If
        objCategory.WhichSaturday = drp_SaturdayWeeklyOff.SelectedItem
        objCategory.GraceTime = Trim(txt_graceTime.Text)
        objCategory.EarlyGoingGraceTime = Trim(txt_EarlyGoingGraceTime.Text)
        objCategory.ConsiderFirstLastPunch = CInt(chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.Checked)
        objCategory.ConsiderEarlyPunch = CInt(chk_DonotconsiderEarlycomingpunch.Checked)
        objCategory.ConsiderLatePunch = CInt(chk_DonotconsiderLateGoingpunch.Checked)
        objCategory.CalculateHalfDay = CInt(chk_CalculateHalfDayifWorkDurationislessthan.Checked)
        objCategory.CalculateAbsentDay = CInt(chk_CalculateAbsentDayifWorkDurationislessthan.Checked)

        objCategory.PCalculateHalfDay = CInt(chk_PCalculateHalfDayifWorkDurationislessthan.Checked)
        objCategory.PCalculateAbsentDay = CInt(chk_PCalculateAbsentDayifWorkDurationislessthan.Checked)


        objCategory.DeductBreakHours = CInt(chk_DeductBreakHoursfromWorkDuration.Checked)
        objCategory.SaturdayWeeklyOff = CInt(chk_SaturdayWeeklyOff.Checked)
        objCategory.SundayWeeklyOff = CInt(chk_SundayweeklyOff.Checked)
        objCategory.TransferHPintoCompOff = CInt(chk_TransFerHPintoCompOff.Checked)
        objCategory.TransferWOPintoCompOff = CInt(chk_TransferWOPintoCompOff.Checked)
        objCategory.ForMissedPunch = CInt(chk_NeglectLastInPunch.Checked)
        objCategory.MarkWOandHAsAbsent = CInt(chk_MarkAbsent.Checked)
        objCategory.MarkWOandHAsPreDayAbsent = CInt(chk_MarkPredayAbsent.Checked)
        objCategory.MarkWOandHAsBothDayAbsent = CInt(chk_MarkBothdayAbsent.Checked)
        ' WhichSaturday is assigned here and again just below; the value that is saved is the list
        ' built from the five week checkboxes.
        If (chk_SaturdayWeeklyOff.Checked) Then
            objCategory.WhichSaturday = drp_SaturdayWeeklyOff.SelectedItem
        Else
            objCategory.WhichSaturday = ""
        End If

        objCategory.WeeklyOff1 = drp_weeklyOff1.SelectedValue
        objCategory.WeeklyOff2 = drp_weeklyOff2.SelectedValue

        Dim whichSaturday As String = ""

        ' Builds a comma-terminated list of the checked weeks. For example, ticking 2 and 4 gives
        ' "2,4,", and ticking none gives an empty string.
        If (chk_Is1WeeklyOff2.Checked) Then
            whichSaturday += "1,"
        End If
        If (chk_Is2WeeklyOff2.Checked) Then
            whichSaturday += "2,"
        End If
        If (chk_Is3WeeklyOff2.Checked) Then
            whichSaturday += "3,"
        End If
        If (chk_Is4WeeklyOff2.Checked) Then
            whichSaturday += "4,"
        End If
        If (chk_Is5WeeklyOff2.Checked) Then
            whichSaturday += "5,"
        End If
        objCategory.WhichSaturday = whichSaturday

        If (chk_CalculateHalfDayifWorkDurationislessthan.Checked) Then
            objCategory.HalfDayMins = txt_halfDayMins.Text
        Else
            objCategory.HalfDayMins = 0
        End If

        If (chk_CalculateAbsentDayifWorkDurationislessthan.Checked) Then
            objCategory.AbsentDayMins = txt_AbsentDayMins.Text
        Else
            objCategory.AbsentDayMins = 0
        End If


        If (chk_PCalculateHalfDayifWorkDurationislessthan.Checked) Then
            objCategory.PHalfDayMins = txt_PhalfDayMins.Text
        Else
            objCategory.PHalfDayMins = 0
        End If

        If (chk_PCalculateAbsentDayifWorkDurationislessthan.Checked) Then
            objCategory.PAbsentDayMins = txt_PAbsentDayMins.Text
        Else
            objCategory.PAbsentDayMins = 0
        End If

        ' -1 matches the CInt(True) form used for the other flags. When the option is off, the day
        ' count is zeroed and the day type is stored as a single space.
        If (chk_markAsabsentForContinousLate.Checked) Then
            objCategory.MarkAsAbsentForLate = -1
            objCategory.ContiousLateDay = drp_continousDayCount.Text
            objCategory.AbsentDayType = drp_DayType.Text
        Else
            objCategory.MarkAsAbsentForLate = 0
            objCategory.ContiousLateDay = 0

            objCategory.AbsentDayType = " "
        End If
        ' The audit record is filled before the operation runs, so each attempt gets logged,
        ' whether it succeeds or fails.
        Dim objAuditLog As New eTimeTrackLiteLibrary.Data.Master.AuditLogs
        objAuditLog.AuditLogType = "AdminAuditLogs"
        objAuditLog.UserName = Main.objLoginUser.Login
        ' Fills in the IP address, timestamp and form name; the operation text and the result are
        ' added afterwards.
        GenerateAuditLog(objAuditLog)

        ' An id of 0 means the object was never saved, so it is added; any other id updates the
        ' existing record.
        If (objCategory.CategoryId = 0) Then
            objAuditLog.OperationType = "Add Category " & objCategory.CategorySName
            eTimeTrackLiteLibrary.Manage.CategoryManagement.AddCategory(objCategory, objError)
            ' On failure the form stays open with its inputs untouched, so the user can correct
            ' them and save again.
            If (objError.Message <> "") Then
                objAuditLog.Description = "Failure."
                eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAuditLog.Description = "Success."
                eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show("Category Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Close()
            End If

        Else
            objAuditLog.OperationType = "Update Category " & objCategory.CategorySName
            eTimeTrackLiteLibrary.Manage.CategoryManagement.UpdateCategoryById(objCategory, objError)
            If (objError.Message <> "") Then
                objAuditLog.Description = "Failure."
                eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAuditLog.Description = "Success."
                eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show("Category Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Close()
            End If
        End If
        ' Runs after both branches whatever the outcome, and takes whatever CategoryId objCategory
        ' holds once the library call has returned.
        Main.LastAddedId = objCategory.CategoryId
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables or disables the second weekly-off day and the five week checkboxes together. When
    ''' LoadDetails sets Checked to a new value, this handler runs and brings them into line.
    ''' </summary>
    Private Sub chk_SaturdayWeeklyOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SaturdayWeeklyOff.CheckedChanged
        If (chk_SaturdayWeeklyOff.Checked) Then
            drp_weeklyOff2.Enabled = True
            chk_Is1WeeklyOff2.Enabled = True
            chk_Is2WeeklyOff2.Enabled = True
            chk_Is3WeeklyOff2.Enabled = True
            chk_Is4WeeklyOff2.Enabled = True
            chk_Is5WeeklyOff2.Enabled = True
        Else
            drp_weeklyOff2.Enabled = False
            chk_Is1WeeklyOff2.Enabled = False
            chk_Is2WeeklyOff2.Enabled = False
            chk_Is3WeeklyOff2.Enabled = False
            chk_Is4WeeklyOff2.Enabled = False
            chk_Is5WeeklyOff2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the minute box only while its option is ticked; btn_Save_Click saves 0 in place of
    ''' the text whenever the box is unticked.
    ''' </summary>
    Private Sub chk_CalculateHalfDayifWorkDurationislessthan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_CalculateHalfDayifWorkDurationislessthan.CheckedChanged
        If (chk_CalculateHalfDayifWorkDurationislessthan.Checked) Then
            txt_halfDayMins.Enabled = True
        Else
            txt_halfDayMins.Enabled = False
        End If
    End Sub

    Private Sub chk_CalculateAbsentDayifWorkDurationislessthan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_CalculateAbsentDayifWorkDurationislessthan.CheckedChanged
        If (chk_CalculateAbsentDayifWorkDurationislessthan.Checked) Then
            txt_AbsentDayMins.Enabled = True
        Else
            txt_AbsentDayMins.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The order of these strings is the order the dropdown shows. Form_Load and LoadDetails select
    ''' items by their exact text, so a renamed entry would no longer be matched.
    ''' </summary>
    Sub LoadOverTimeFormula()
        Dim days As String() = {"OT Not Applicable", "Out Punch - Shift End Time", "Total Duration - Shift Hours", "Early Coming + Late Going"}
        drp_OTFormula.DataSource = days
    End Sub
    Sub LoadWeekOff()
        ' These are the entries of drp_SaturdayWeeklyOff; LoadDetails selects among them using the
        ' stored WhichSaturday text.
        Dim days As String() = {"Every", "Alt(2,4)", "Alt(1,3,5)", "1st", "2nd", "3rd", "4th", "5th"}
        drp_SaturdayWeeklyOff.DataSource = days

        ' Each ComboBox is filled through a local variable and assigned back afterwards.
        Dim cmbTemp As ComboBox = drp_weeklyOff1
        CommonFunctions.LoadDayofWeekDropDown(cmbTemp)
        drp_weeklyOff1 = cmbTemp

        cmbTemp = drp_weeklyOff2
        CommonFunctions.LoadDayofWeekDropDown(cmbTemp)
        drp_weeklyOff2 = cmbTemp

        ' Initial selections are applied only once both lists have their data, because
        ' SelectedValue can match only values that are already loaded.
        drp_weeklyOff1.SelectedValue = 0
        drp_weeklyOff2.SelectedValue = 6

    End Sub

    ''' <summary>
    ''' Reads the stored category into objCategory using its CategoryId. On error it shows the
    ''' message and leaves the controls at the defaults set in Form_Load.
    ''' </summary>
    Sub LoadDetails()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Call eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryDetailsById(objCategory, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            txt_CategoryFName.Text = objCategory.CategoryFName
            txt_CategorySName.Text = objCategory.CategorySName
            drp_OTFormula.SelectedItem = objCategory.OvertimeFormula
            drp_SaturdayWeeklyOff.SelectedItem = objCategory.WhichSaturday
            txt_graceTime.Text = objCategory.GraceTime
            txt_EarlyGoingGraceTime.Text = objCategory.EarlyGoingGraceTime
            txt_MinOT.Text = objCategory.MinOT
            ' A stored 0 means the option is off: its checkbox is cleared and its text blanked,
            ' which reverses the 0 written on save.
            If (objCategory.MarkHalfDayLateMins = 0) Then
                chk_MarkHalfDayLate.Checked = False
                txt_MarkHalfDayLateMins.Text = ""

            Else
                chk_MarkHalfDayLate.Checked = True
                txt_MarkHalfDayLateMins.Text = objCategory.MarkHalfDayLateMins
            End If
            If (objCategory.MarkHalfDayEarlyGoingMins = 0) Then
                chk_MarkEarlyGoing.Checked = False
                txt_MarkEarlyGoingMins.Text = ""

            Else
                chk_MarkEarlyGoing.Checked = True
                txt_MarkEarlyGoingMins.Text = objCategory.MarkHalfDayEarlyGoingMins
            End If
            ' A MaxOT of 0 clears the checkbox and blanks the text; any other value is put back
            ' into the minute box.
            If (objCategory.MaxOT = 0) Then
                chk_MaxOT.Checked = False
                txt_MaxOTMin.Text = ""

            Else
                txt_MaxOTMin.Text = objCategory.MaxOT
            End If
            ' Numeric flags are assigned straight to Checked, so any nonzero value (such as the -1
            ' written on save) ticks the box and 0 clears it.
            chk_SaturdayWeeklyOff.Checked = objCategory.SaturdayWeeklyOff
            chk_DonotconsiderEarlycomingpunch.Checked = objCategory.ConsiderEarlyPunch
            chk_DonotconsiderLateGoingpunch.Checked = objCategory.ConsiderLatePunch
            chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.Checked = objCategory.ConsiderFirstLastPunch
            chk_SundayweeklyOff.Checked = objCategory.SundayWeeklyOff
            chk_CalculateHalfDayifWorkDurationislessthan.Checked = objCategory.CalculateHalfDay
            txt_halfDayMins.Text = objCategory.HalfDayMins
            chk_CalculateAbsentDayifWorkDurationislessthan.Checked = objCategory.CalculateAbsentDay
            txt_AbsentDayMins.Text = objCategory.AbsentDayMins

            chk_PCalculateHalfDayifWorkDurationislessthan.Checked = objCategory.PCalculateHalfDay
            txt_PhalfDayMins.Text = objCategory.PHalfDayMins
            chk_PCalculateAbsentDayifWorkDurationislessthan.Checked = objCategory.PCalculateAbsentDay
            txt_PAbsentDayMins.Text = objCategory.PAbsentDayMins



            chk_DeductBreakHoursfromWorkDuration.Checked = objCategory.DeductBreakHours


            chk_TransFerHPintoCompOff.Checked = objCategory.TransferHPintoCompOff
            chk_TransferWOPintoCompOff.Checked = objCategory.TransferWOPintoCompOff
            chk_NeglectLastInPunch.Checked = objCategory.ForMissedPunch

            chk_MarkAbsent.Checked = objCategory.MarkWOandHAsAbsent
            chk_MarkPredayAbsent.Checked = objCategory.MarkWOandHAsPreDayAbsent
            chk_MarkBothdayAbsent.Checked = objCategory.MarkWOandHAsBothDayAbsent

            ' The weekly-off days are restored only when their flags are set; otherwise the
            ' dropdowns keep the defaults from LoadWeekOff.
            If (objCategory.SundayWeeklyOff) Then
                drp_weeklyOff1.SelectedValue = CInt(objCategory.WeeklyOff1)
            End If
            If (objCategory.SaturdayWeeklyOff) Then
                drp_weeklyOff2.SelectedValue = CInt(objCategory.WeeklyOff2)
                Dim days As String
                ' Looping over a String yields one character at a time. For "2,4," the characters
                ' are "2", ",", "4" and ","; the commas match no Case and are skipped, so only
                ' boxes 2 and 4 get ticked.
                For Each days In objCategory.WhichSaturday
                    Select Case days
                        Case "1"
                            chk_Is1WeeklyOff2.Checked = True
                        Case "2"
                            chk_Is2WeeklyOff2.Checked = True
                        Case "3"
                            chk_Is3WeeklyOff2.Checked = True
                        Case "4"
                            chk_Is4WeeklyOff2.Checked = True
                        Case "5"
                            chk_Is5WeeklyOff2.Checked = True
                    End Select
                Next
            End If
            ' Any nonzero flag counts as True. The day type and count are restored only then, so
            ' otherwise the Form_Load defaults "Half Day" and 3 remain.
            If (objCategory.MarkAsAbsentForLate) Then
                chk_markAsabsentForContinousLate.Checked = objCategory.MarkAsAbsentForLate
                drp_DayType.Text = objCategory.AbsentDayType
                drp_continousDayCount.Text = objCategory.ContiousLateDay
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first weekly-off day depends on this checkbox; drp_weeklyOff2 is controlled by
    ''' chk_SaturdayWeeklyOff.
    ''' </summary>
    Private Sub chk_SundayweeklyOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SundayweeklyOff.CheckedChanged
        If (chk_SundayweeklyOff.Checked) Then
            drp_weeklyOff1.Enabled = True

        Else
            drp_weeklyOff1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the maximum-overtime box usable only while the limit is on; save stores 0 when it is
    ''' off.
    ''' </summary>
    Private Sub chk_MaxOT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MaxOT.CheckedChanged
        If (chk_MaxOT.Checked) Then
            txt_MaxOTMin.Enabled = True
        Else
            txt_MaxOTMin.Enabled = False
        End If
    End Sub

    Private Sub chk_PCalculateHalfDayifWorkDurationislessthan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PCalculateHalfDayifWorkDurationislessthan.CheckedChanged
        If (chk_PCalculateHalfDayifWorkDurationislessthan.Checked) Then
            txt_PhalfDayMins.Enabled = True
        Else
            txt_PhalfDayMins.Enabled = False
        End If
    End Sub

    Private Sub chk_PCalculateAbsentDayifWorkDurationislessthan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PCalculateAbsentDayifWorkDurationislessthan.CheckedChanged
        If (chk_PCalculateAbsentDayifWorkDurationislessthan.Checked) Then
            txt_PAbsentDayMins.Enabled = True
        Else
            txt_PAbsentDayMins.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The day count and day type are edited and saved together; when the option is unticked, save
    ''' stores 0 and a blank.
    ''' </summary>
    Private Sub chk_markAsabsentForContinousLate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_markAsabsentForContinousLate.CheckedChanged
        If (chk_markAsabsentForContinousLate.Checked) Then
            drp_continousDayCount.Enabled = True
            drp_DayType.Enabled = True
        Else
            drp_continousDayCount.Enabled = False
            drp_DayType.Enabled = False
        End If
    End Sub

    Private Sub Chk_MarkHalfDayLate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MarkHalfDayLate.CheckedChanged
        If (chk_MarkHalfDayLate.Checked) Then
            txt_MarkHalfDayLateMins.Enabled = True
        Else
            txt_MarkHalfDayLateMins.Enabled = False
        End If
    End Sub

    Private Sub chk_MarkEarlyGoing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MarkEarlyGoing.CheckedChanged
        If (chk_MarkEarlyGoing.Checked) Then
            txt_MarkEarlyGoingMins.Enabled = True
        Else
            txt_MarkEarlyGoingMins.Enabled = False
        End If
    End Sub

    Private Sub chk_markAsabsentForContinousLate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_markAsabsentForContinousLate.Click

    End Sub

    Private Sub chk_MarkHalfDayLate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MarkHalfDayLate.Click

    End Sub

    Private Sub chk_MarkEarlyGoing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MarkEarlyGoing.Click

    End Sub
    ''' <summary>
    ''' Fills in the fields that are shared by every audit entry from this form. HH gives a 24-hour
    ''' clock, so a time of 2:05:09 pm is written as 14:05:09.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As eTimeTrackLiteLibrary.Data.Master.AuditLogs)
        Dim ipAdress As String = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = ipAdress
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Category Form"
    End Sub
End Class
