' Windows form for viewing and editing the application's master settings. On load it fills the
' month list, then copies the stored settings into the controls. Save writes the controls back
' into that same settings object, checks the numeric fields, and hands the object to
' MasterSettingsManagement. Each data call gets a fresh ErrorObj, and an empty Message is treated
' as success. After a successful save the object is published to Main and the form closes.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Manage
Public Class frmMasterDetails

    Dim objError As New ErrorObj
    ''' <summary>
    ''' The instance filled by GetMasterDetails is reused on save. Properties the form never sets,
    ''' such as DatabaseType, therefore keep their loaded values when written back.
    ''' </summary>
    Dim objMasterSettings As New MasterSettings
    ''' <summary>
    ''' Set to True only after a successful save, so the caller can check it once the form has
    ''' closed.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' The months must be loaded before GetMasterDetails. Otherwise assigning
    ''' drp_Month.SelectedValue there finds no matching item, and the day list is never filled.
    ''' </summary>
    Private Sub frmMasterDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CommonFunctions.LoadMonthsDropDown(drp_Month)
        GetMasterDetails()
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        objError = New ErrorObj
        ' Forced to True whatever the form shows.
        objMasterSettings.IsAlphaNumericEmployeeCode = True
        objMasterSettings.IsEmpCodeAndEmpCodeInDeviceIsSame = chk_EmployeeCodeindeviceisnotsame.Checked
        objMasterSettings.IsFixedShift = chk_FixedShift.Checked
        objMasterSettings.shiftBeginTime = msktxt_BeginTime.Text
        objMasterSettings.shiftEndTime = msktxt_EndTime.Text
        objMasterSettings.AttendanceYearStartDate = drp_Date.Text
        objMasterSettings.AttendanceYearStartMonth = drp_Month.SelectedValue
        objMasterSettings.ExtraHourShiftExpires = txt_ExtraHourShift.Text
        objMasterSettings.PunchBeginDuration = txt_PunchbeginDuration.Text
        ' Only this field and the backup day count are validated. The other text fields are stored
        ' exactly as typed.
        If Not CommonFunctions.ValidateInteger(txt_DiffBetweenTwoPunch.Text) Then
            MessageBox.Show("Please enter minimum diffrence between two Punches as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objMasterSettings.MinDiffBetweenTwoPunch = CInt(txt_DiffBetweenTwoPunch.Text)
        objMasterSettings.IsAutoBackUp = Chk_AutoBackup.Checked
        ' When backup is off, BackUpdays and AutoBackuppath keep their loaded values and are saved
        ' unchanged.
        If objMasterSettings.IsAutoBackUp Then
            If Not CommonFunctions.ValidateInteger(cmb_days.Text) Then
                MessageBox.Show("Please select the number of days for Auto Backup.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            objMasterSettings.BackUpdays = CInt(cmb_days.Text)
            objMasterSettings.AutoBackuppath = txt_path.Text
        End If
        ' Any item other than "Auto Shift", including no selection, saves False.
        If drp_IsAutoShift.SelectedItem = "Auto Shift" Then
            objMasterSettings.IsAutoShift = True
        Else
            objMasterSettings.IsAutoShift = False
        End If

        MasterSettingsManagement.UpdateMasterDetails(objMasterSettings, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Master Settings Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            ' Replacing Main's settings object lets the rest of the application see the new values
            ' without reloading them.
            Main.ObjMasterSettings = objMasterSettings
            Me.Close()
        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub drp_Month_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Month.SelectedIndexChanged
        MonthDays(drp_Month.SelectedValue, drp_Date)
    End Sub
    ''' <summary>
    ''' This also fires during GetMasterDetails when Checked changes to True. The shift lookup runs
    ''' then, but the stored begin and end times assigned right after it take precedence.
    ''' </summary>
    Private Sub chk_FixedShift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FixedShift.CheckedChanged
        If chk_FixedShift.Checked = True Then
            Label4.Enabled = True
            Label5.Enabled = True
            Label6.Enabled = True
            Label7.Enabled = True
            msktxt_BeginTime.Enabled = True
            msktxt_EndTime.Enabled = True
            Dim objShift As New Shift
            objError = New ErrorObj
            ' The times are always taken from the shift with id 2.
            objShift.ShiftId = 2
            ShiftManagement.GetShiftDetailsById(objShift, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                msktxt_BeginTime.Text = objShift.ShiftBeginTime
                msktxt_EndTime.Text = objShift.ShiftEndTime
            End If
        Else
            Label4.Enabled = False
            Label5.Enabled = False
            Label6.Enabled = False
            Label7.Enabled = False
            msktxt_BeginTime.Enabled = False
            msktxt_EndTime.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills drpDaysList with one integer per day of the month, using the current year, so February
    ''' gives 29 items in a leap year and 28 otherwise. A month of 0 just clears the list. The
    ''' current day is selected when the month is the current month, otherwise day 1 is selected.
    ''' </summary>
    Private Sub MonthDays(ByVal month As String, ByRef drpDaysList As ComboBox)


        Dim days As String = ""
        Dim i As Integer = 1
        If month = 0 Then
            drpDaysList.Items.Clear()
            Exit Sub
        End If
        days = System.DateTime.DaysInMonth(Now.Year, CInt(month))

        drpDaysList.Items.Clear()

        While i <= days
            drpDaysList.Items.Add(i)
            i += 1
        End While
        If month = Now.Month Then
            drpDaysList.SelectedItem = Now.Day
        Else
            drpDaysList.SelectedItem = 1
        End If

    End Sub

    ''' <summary>
    ''' Setting drp_Month.SelectedValue fires MonthDays, which rebuilds drp_Date. The saved start
    ''' date must therefore be assigned after the month, as it is here.
    ''' </summary>
    Sub GetMasterDetails()
        objError = New ErrorObj
        MasterSettingsManagement.GetMasterSettingsDetails(objMasterSettings, objError, True)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            chk_EmployeeCodeindeviceisnotsame.Checked = objMasterSettings.IsEmpCodeAndEmpCodeInDeviceIsSame
            chk_FixedShift.Checked = objMasterSettings.IsFixedShift
            msktxt_BeginTime.Text = objMasterSettings.shiftBeginTime
            msktxt_EndTime.Text = objMasterSettings.shiftEndTime
            txt_DiffBetweenTwoPunch.Text = objMasterSettings.MinDiffBetweenTwoPunch
            txt_ExtraHourShift.Text = CInt(objMasterSettings.ExtraHourShiftExpires)
            drp_Month.SelectedValue = CInt(objMasterSettings.AttendanceYearStartMonth)
            txt_PunchbeginDuration.Text = CInt(objMasterSettings.PunchBeginDuration)
            drp_Date.Text = CInt(objMasterSettings.AttendanceYearStartDate)

            Chk_AutoBackup.Checked = objMasterSettings.IsAutoBackUp
            ' Maps the day count to a zero-based index, so a stored value of 1 selects index 0 and
            ' 7 selects index 6.
            cmb_days.SelectedIndex = objMasterSettings.BackUpdays - 1
            txt_path.Text = objMasterSettings.AutoBackuppath
            FBD.SelectedPath = objMasterSettings.AutoBackuppath
            If objMasterSettings.IsAutoShift = True Then
                drp_IsAutoShift.SelectedItem = "Auto Shift"
            Else
                drp_IsAutoShift.SelectedItem = "Previous Day Shift"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Auto backup is refused when the database type matches the SQL provider name or the Oracle
    ''' OLE DB provider. It also runs on load, so a stored True is cleared for those databases.
    ''' </summary>
    Private Sub Chk_AutoBackup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_AutoBackup.CheckedChanged
        Dim providerType As Object
        Dim providerName As Object = "sqloledb"
        ' The value in providerName after this call is what gets compared against DatabaseType.
        CommonFunctions.GetSQLProviderType(providerName)
        providerType = providerName
        If objMasterSettings.DatabaseType = providerType Or objMasterSettings.DatabaseType = "OraOLEDB.Oracle" Then
            If Chk_AutoBackup.Checked = True Then
                MessageBox.Show("This option is availabe for MsAccess Database only.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Unchecking re-enters this handler with Checked False, and that second pass
                ' disables the backup controls.
                Chk_AutoBackup.Checked = False
                Exit Sub
            End If
        End If
        If Chk_AutoBackup.Checked = True Then
            lbl_AfterEvery.Enabled = True
            lbl_days.Enabled = True
            lbl_path.Enabled = True
            cmb_days.Enabled = True
            txt_path.Enabled = True
            btn_Browse.Enabled = True


        Else
            lbl_AfterEvery.Enabled = False
            lbl_days.Enabled = False
            lbl_path.Enabled = False
            cmb_days.Enabled = False
            txt_path.Enabled = False
            btn_Browse.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, SelectedPath still holds its previous value, which was preset
    ''' from the saved path on load.
    ''' </summary>
    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        FBD.ShowDialog()
        If FBD.SelectedPath <> "" Then
            txt_path.Text = FBD.SelectedPath
        End If
    End Sub


End Class
