' Moves scheduler settings between the program's config file appSettings and the form's
' hour/minute combo boxes, checkboxes and "Last Run:" labels, and builds device controls for a
' user-info sync. LoadSchedulerDetails fills each list first and then selects the stored values;
' SaveSettings writes the same keys back, but only once IsPageLoaded is set, turning label text
' back into dates. UpdateConfigFile writes a single key. ExportUserInfo runs
' CreateDeviceForSyncUserInfo, which switches to the UI thread and adds one device control per
' device row except the one named 'Mobile'; the download and flag update follow, and then the
' thread ends itself.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Threading
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists must be filled before any SelectedItem assignment, because a value is only selected
    ''' when it equals an item already in the list.
    ''' </summary>
    Sub LoadSchedulerDetails()
        'Load Hour and Minute
        LoadHour(drp_DeviceLogsHour)
        LoadHour(drp_AttLogsHour)
        LoadHour(drp_AttLogsHour2)
        LoadHour(drp_AttLogsHour3)
        LoadHour(drp_SendEarlyLateEmailHour)
        LoadHour(drp_SendAbsentEmailHour)
        LoadHour(drp_SyncDateTimeHour)
        LoadHour(drp_SyncUserInfoHour)

        LoadMinute(drp_DeviceLogsMin)
        LoadMinute(drp_AttLogsMin)
        LoadMinute(drp_AttLogsMin2)
        LoadMinute(drp_AttLogsMin3)
        LoadMinute(drp_SendEarlyLateEmailMin)
        LoadMinute(drp_SendAbsentEmailMin)
        LoadMinute(drp_SyncDateTimeMinute)
        LoadMinute(drp_SyncUserInfoMinute)

        LoadHour(drp_LateEarlyEmployeeHour)
        LoadHour(drp_AbsentEmployeeHour)

        LoadMinute(drp_LateEarlyEmployeeMinute)
        LoadMinute(drp_AbsentEmployeeMinute)

        ' The SMS boxes get zero-padded string items, such as "07", because the SMS times below
        ' are split from "HH:mm" text and matched as strings.
        LoadHour1(drp_AbsentSMSHHBegin)
        LoadHour1(drp_AbsentSMSHHEnd)

        LoadMinute1(drp_AbsentSMSMMBegin)
        LoadMinute1(drp_AbsentSMSMMEnd)

        'Load Check Box
        Chk_ExportDeviceLogs.Checked = ConfigurationManager.AppSettings("Chk_ExportDeviceLogs")
        ' Each checkbox key holds the text SaveSettings writes from CheckState, a number such as
        ' "1" or "0", which VB's String-to-Boolean conversion turns into True or False. A value
        ' that is neither a number nor a Boolean word throws here, and no Try covers these lines.
        Chk_SyncUserInfo.Checked = ConfigurationManager.AppSettings("Chk_SyncUserInfo")
        Chk_SyncTime.Checked = ConfigurationManager.AppSettings("Chk_SyncDateTime")
        Chk_ExportAttLogs.Checked = ConfigurationManager.AppSettings("Chk_ExportAttLogs")
        Chk_SendLateEarlyNotification.Checked = ConfigurationManager.AppSettings("Chk_SendLateEarlyNotification")
        Chk_SendAbsentNotification.Checked = ConfigurationManager.AppSettings("Chk_SendAbsentNotification")
        chk_SendLateEarlyMailToEmp.Checked = ConfigurationManager.AppSettings("Chk_SendLateEarlyNotificationToEmployee")
        chk_AbsentMailToEmp.Checked = ConfigurationManager.AppSettings("Chk_SendAbsentNotificationToEmployee")

        'Load Hours
        drp_DeviceLogsHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_DeviceLogsHour"))
        ' CInt is needed because LoadHour and LoadMinute add Integer items, and a string "5" is
        ' not equal to a boxed Integer 5, so it would select nothing. Non-numeric text throws and
        ' stops the load.
        drp_DeviceLogsMin.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_DeviceLogsMin"))

        drp_SyncDateTimeHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SyncDateTimeHour"))
        ' The lowercase "minute" in this key matches the key SaveSettings writes, so both sides
        ' must change together.
        drp_SyncDateTimeMinute.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SyncDateTimeminute"))

        drp_SyncUserInfoHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SyncUserInfoHour"))
        drp_SyncUserInfoMinute.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SyncUserInfoMinute"))

        drp_AttLogsHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_AttLogsHour"))
        drp_AttLogsMin.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_AttLogsMin"))

        drp_AttLogsHour2.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_AttLogsHour2"))
        drp_AttLogsMin2.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_AttLogsMin2"))
        drp_AttLogsHour3.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_AttLogsHour3"))
        drp_AttLogsMin3.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_AttLogsMin3"))

        drp_SendEarlyLateEmailHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendEarlyLateEmailHour"))
        drp_SendEarlyLateEmailMin.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendEarlyLateEmailMin"))

        drp_SendAbsentEmailHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendAbsentEmailHour"))
        drp_SendAbsentEmailMin.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendAbsentEmailMin"))

        ' The employee boxes read the SendEarlyLateEmailEmployee and SendAbsentEmailEmployee keys,
        ' which are the same keys SaveSettings writes from these controls.
        drp_LateEarlyEmployeeHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendEarlyLateEmailEmployeeHour"))
        drp_LateEarlyEmployeeMinute.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendEarlyLateEmailEmployeeMin"))

        drp_AbsentEmployeeHour.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendAbsentEmailEmployeeHour"))
        drp_AbsentEmployeeMinute.SelectedItem = CInt(ConfigurationManager.AppSettings("drp_SendAbsentEmailEmployeeMin"))

        'Load Lastrun Details
        lnkExportDeviceLogs.Text = "Last Run:" & ConfigurationManager.AppSettings("LastExportedDeviceLogsDataDate")
        lnkSyncUserInfo.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSyncUserInfoDate")
        lnkSyncDateTime.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSyncDeviceDateTimeDate")
        lnkExportAttLogs.Text = "Last Run:" & ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate")
        ' Slots 2 and 3 go into fields rather than labels, and they keep the "Last Run:" prefix
        ' until SaveSettings strips it.
        LastExportedAttendanceLogsDataDate2 = "Last Run:" & ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate2")
        LastExportedAttendanceLogsDataDate3 = "Last Run:" & ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate3")
        lnkSendLateEarlyEmail.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentLateEarlyEamilDate")
        lnkSendAbsentEmail.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentAbsentEamilDate")
        lnkSendLateEarlyEmailEmployee.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentLateEarlyEamilEmployeeDate")
        lnkSendAbsentEmailEmployee.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentAbsentEamilEmployeeDate")

        '' LOAD SMS ALERT DETAILS
        Dim strAbsentBeginHourMin() As String
        Dim strAbsentEndHourMin() As String
        Dim strAbsentBeginTime As String
        Dim strAbsentEndTime As String
        GetSMSDetails()
        ' Any failure in this block is swallowed, such as a LastRunDate that CDate cannot parse or
        ' a time with no colon. The SMS controls after the failing line then keep their defaults.
        Try
            chk_SendAbsentSMS.Checked = oSMSAlertDetails.SMSForAbsentees
            ' Unlike the other labels, this one shows only the date part, in "yyyy-MM-dd" form.
            lnkSendAbsentSMS.Text = "Last Run:" & CDate(oSMSAlertDetails.LastRunDate).ToString("yyyy-MM-dd")
            strAbsentBeginTime = oSMSAlertDetails.AbsentBeginTime
            strAbsentEndTime = oSMSAlertDetails.AbsentEndTime

            ' A time such as "09:30" splits into "09" and "30". Text without a colon leaves index
            ' 1 missing, so the following lines throw and the Catch is reached.
            strAbsentBeginHourMin = oSMSAlertDetails.AbsentBeginTime.Split(":"c)
            strAbsentEndHourMin = oSMSAlertDetails.AbsentEndTime.Split(":"c)
            drp_AbsentSMSHHBegin.SelectedItem = strAbsentBeginHourMin(0).ToString.Trim
            drp_AbsentSMSMMBegin.SelectedItem = strAbsentBeginHourMin(1).ToString.Trim
            drp_AbsentSMSHHEnd.SelectedItem = strAbsentEndHourMin(0).ToString.Trim
            drp_AbsentSMSMMEnd.SelectedItem = strAbsentEndHourMin(1).ToString.Trim
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing until IsPageLoaded is True, so calls made while the form is still loading leave
    ''' the file untouched. GoAhead is set only after a save completes; an exception from CDate
    ''' leaves it unchanged.
    ''' </summary>
    Sub SaveSettings()

        If IsPageLoaded Then
            ' Settings(key) returns Nothing for a key that is absent from the file, so each key
            ' used below must already exist or the assignment throws.
            Dim oConfiguration As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)

            'Settings Checkbox
            oConfiguration.AppSettings.Settings("Chk_ExportDeviceLogs").Value = Chk_ExportDeviceLogs.CheckState
            ' VB turns the CheckState enum into its number when storing it as text, so Unchecked
            ' becomes "0", Checked "1" and Indeterminate "2". LoadSchedulerDetails reads all of
            ' these back through CBool, so only "0" gives False.
            oConfiguration.AppSettings.Settings("Chk_SyncUserInfo").Value = Chk_SyncUserInfo.CheckState
            oConfiguration.AppSettings.Settings("Chk_SyncDateTime").Value = Chk_SyncTime.CheckState
            oConfiguration.AppSettings.Settings("Chk_ExportAttLogs").Value = Chk_ExportAttLogs.CheckState
            oConfiguration.AppSettings.Settings("Chk_SendLateEarlyNotification").Value = Chk_SendLateEarlyNotification.CheckState
            oConfiguration.AppSettings.Settings("Chk_SendAbsentNotification").Value = Chk_SendAbsentNotification.CheckState
            oConfiguration.AppSettings.Settings("Chk_SendLateEarlyNotificationToEmployee").Value = chk_SendLateEarlyMailToEmp.CheckState
            oConfiguration.AppSettings.Settings("Chk_SendAbsentNotificationToEmployee").Value = chk_AbsentMailToEmp.CheckState

            'Settings Hours
            oConfiguration.AppSettings.Settings("drp_DeviceLogsHour").Value = drp_DeviceLogsHour.Text
            ' The combo text is the plain number, such as "7", because these lists hold unpadded
            ' Integers. That is the form CInt reads back on load.
            oConfiguration.AppSettings.Settings("drp_DeviceLogsMin").Value = drp_DeviceLogsMin.Text
            oConfiguration.AppSettings.Settings("drp_SyncUserInfoHour").Value = drp_SyncUserInfoHour.Text
            oConfiguration.AppSettings.Settings("drp_SyncUserInfoMinute").Value = drp_SyncUserInfoMinute.Text
            oConfiguration.AppSettings.Settings("drp_SyncDateTimeHour").Value = drp_SyncDateTimeHour.Text
            oConfiguration.AppSettings.Settings("drp_SyncDateTimeminute").Value = drp_SyncDateTimeMinute.Text
            oConfiguration.AppSettings.Settings("drp_AttLogsHour").Value = drp_AttLogsHour.Text
            oConfiguration.AppSettings.Settings("drp_AttLogsMin").Value = drp_AttLogsMin.Text
            oConfiguration.AppSettings.Settings("drp_SendEarlyLateEmailHour").Value = drp_SendEarlyLateEmailHour.Text
            oConfiguration.AppSettings.Settings("drp_SendEarlyLateEmailMin").Value = drp_SendEarlyLateEmailMin.Text
            oConfiguration.AppSettings.Settings("drp_SendAbsentEmailHour").Value = drp_SendAbsentEmailHour.Text
            oConfiguration.AppSettings.Settings("drp_SendAbsentEmailMin").Value = drp_SendAbsentEmailMin.Text
            oConfiguration.AppSettings.Settings("drp_SendEarlyLateEmailEmployeeHour").Value = drp_LateEarlyEmployeeHour.Text
            oConfiguration.AppSettings.Settings("drp_SendEarlyLateEmailEmployeeMin").Value = drp_LateEarlyEmployeeMinute.Text
            oConfiguration.AppSettings.Settings("drp_SendAbsentEmailEmployeeHour").Value = drp_AbsentEmployeeHour.Text
            oConfiguration.AppSettings.Settings("drp_SendAbsentEmailEmployeeMin").Value = drp_AbsentEmployeeMinute.Text

            'Save Lastrun Details
            oConfiguration.AppSettings.Settings("LastExportedDeviceLogsDataDate").Value = CDate(lnkExportDeviceLogs.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            ' Each label loses its "Last Run:" prefix and is parsed by CDate, then stored in
            ' "yyyy-MM-dd HH:mm" form. Text that does not parse throws before the Save call, so
            ' nothing is written.
            oConfiguration.AppSettings.Settings("LastSyncUserInfoDate").Value = CDate(lnkSyncUserInfo.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            oConfiguration.AppSettings.Settings("LastSyncDeviceDateTimeDate").Value = CDate(lnkSyncDateTime.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            oConfiguration.AppSettings.Settings("LastExportedAttendanceLogsDataDate").Value = CDate(lnkExportAttLogs.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            ' Slots 2 and 3 are written from their own shared fields, with any "Last Run:" prefix removed.
            oConfiguration.AppSettings.Settings("LastExportedAttendanceLogsDataDate2").Value = CDate(LastExportedAttendanceLogsDataDate2.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            oConfiguration.AppSettings.Settings("LastExportedAttendanceLogsDataDate3").Value = CDate(LastExportedAttendanceLogsDataDate3.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            ' The fields are overwritten without the prefix, so later saves parse them directly.
            ' Replace does nothing to text that has no prefix, so repeated saves still work.
            LastExportedAttendanceLogsDataDate2 = CDate(LastExportedAttendanceLogsDataDate2.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            LastExportedAttendanceLogsDataDate3 = CDate(LastExportedAttendanceLogsDataDate3.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            oConfiguration.AppSettings.Settings("LastSentLateEarlyEamilDate").Value = CDate(lnkSendLateEarlyEmail.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            oConfiguration.AppSettings.Settings("LastSentAbsentEamilDate").Value = CDate(lnkSendAbsentEmail.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            oConfiguration.AppSettings.Settings("LastSentLateEarlyEamilEmployeeDate").Value = CDate(lnkSendLateEarlyEmailEmployee.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")
            oConfiguration.AppSettings.Settings("LastSentAbsentEamilEmployeeDate").Value = CDate(lnkSendAbsentEmailEmployee.Text.Replace("Last Run:", "")).ToString("yyyy-MM-dd HH:mm")

            ' Modified mode writes only the changed entries. ConfigurationManager.AppSettings
            ' caches the section, so the RefreshAppSettings call follows the save.
            oConfiguration.Save(ConfigurationSaveMode.Modified)
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()

            GoAhead = True
        End If
    End Sub
    ''' <summary>
    ''' Adds Integer items 0 to 23 to whatever the list already holds, so calling it twice on one
    ''' box duplicates every entry.
    ''' </summary>
    Public Sub LoadHour(ByRef cmbHours As ComboBox)
        Dim i As Integer = 0

        For i = 0 To 23
            cmbHours.Items.Add(i)
            cmbHours.DisplayMember = i
            cmbHours.ValueMember = i
        Next i

    End Sub
    ''' <summary>
    ''' Adds Integer items 0 to 59, appending in the same way as LoadHour.
    ''' </summary>
    Public Sub LoadMinute(ByRef CmbMinutes As ComboBox)
        Dim i As Integer = 0

        For i = 0 To 59
            CmbMinutes.Items.Add(i)
            CmbMinutes.DisplayMember = i
            CmbMinutes.ValueMember = i
        Next i
    End Sub
    ''' <summary>
    ''' Writes one existing key and saves it straight away. A key that is not already in the file
    ''' makes Settings(Key) return Nothing and throws.
    ''' </summary>
    Public Sub UpdateConfigFile(ByVal Key As String, ByVal Value As String)

        Dim oConfiguration As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)

        oConfiguration.AppSettings.Settings(Key).Value = Value

        oConfiguration.Save(ConfigurationSaveMode.Modified)
        eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()

    End Sub
    ''' <summary>
    ''' Pads single digits with a leading zero: 0 becomes "00" and 9 becomes "09", while 10 stays
    ''' "10". The items are therefore always two-character strings that match split "HH:mm" parts.
    ''' </summary>
    Public Sub LoadHour1(ByRef cmbHours As ComboBox)
        Dim i As Integer = 0

        For i = 0 To 23
            If i.ToString.Length > 1 Then
                cmbHours.Items.Add(i.ToString.Trim)
                cmbHours.DisplayMember = i.ToString.Trim
                cmbHours.ValueMember = i.ToString.Trim
            Else
                cmbHours.Items.Add("0" & i)
                cmbHours.DisplayMember = "0" & i
                cmbHours.ValueMember = "0" & i
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Gives minutes the same two-character padding as LoadHour1, from "00" to "59".
    ''' </summary>
    Public Sub LoadMinute1(ByRef CmbMinutes As ComboBox)
        Dim i As Integer = 0

        For i = 0 To 59
            If i.ToString.Length > 1 Then
                CmbMinutes.Items.Add(i.ToString.Trim)
                CmbMinutes.DisplayMember = i.ToString.Trim
                CmbMinutes.ValueMember = i.ToString.Trim
            Else
                CmbMinutes.Items.Add("0" & i)
                CmbMinutes.DisplayMember = "0" & i
                CmbMinutes.ValueMember = "0" & i
            End If
        Next i
    End Sub

    ''''''''D E V I C E    S Y N C    U S E R    I N F O''''''''''''''
    Private Sub ExportUserInfo()
        ' Builds the device controls first, then updates the flag only when the download reports
        ' success. SyncUserInfo is cleared either way, and Abort then ends the running thread, so
        ' nothing placed after it runs.
        CreateDeviceForSyncUserInfo()
        If DownloadUsersFromDevicetoDB() Then
            UpdateSyncUserInfoFlag()
        End If
        SyncUserInfo = False
        Thread.CurrentThread.Abort()
    End Sub

    'Create a device control for each device and add it to the form
    Sub CreateDeviceForSyncUserInfo()
        ' Controls must be created on the form's thread. Invoke waits while the method runs again
        ' there, and Return stops this call from repeating the work.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf CreateDeviceForSyncUserInfo))
            Return
        End If

        ' Starting at -1 means the first increment gives index 0. Clearing the array drops
        ' controls left from any earlier run from the array, though not from Me.Controls.
        eDatatransferNumberSyncUserInfo = -1
        eDataTransfer1SyncUserInfo = Nothing

        Dim ErrorObj As ErrorObj
        ErrorObj = New ErrorObj

        objDataViewSyncUserInfo = New DataView
        ' GetDeviceDetails is called with two empty strings, and the device rows it returns are
        ' placed in the shared view.
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetails(objDataViewSyncUserInfo, ErrorObj, "", "")

        Dim objDataTableSyncUserInfo As DataTable
        objDataTableSyncUserInfo = New DataTable
        objDataTableSyncUserInfo = objDataViewSyncUserInfo.ToTable
        Try
            ' Only the first row with DeviceSName 'Mobile' is removed. If there is none, indexing
            ' the empty Select result throws, the Catch skips the rest, and the view from
            ' GetDeviceDetails is used unchanged.
            Dim objDataRowSyncUserInfo As DataRow = objDataTableSyncUserInfo.Select("DeviceSName='Mobile'")(0)
            Dim indexSyncUserInfo As Integer = objDataTableSyncUserInfo.Rows.IndexOf(objDataRowSyncUserInfo)
            If indexSyncUserInfo >= 0 Then
                objDataTableSyncUserInfo.Rows.RemoveAt(indexSyncUserInfo)
            End If
            objDataViewSyncUserInfo = New DataView
            objDataViewSyncUserInfo = objDataTableSyncUserInfo.DefaultView
        Catch ex As Exception

        End Try

        ' After a removal, the view's Table is the copied table without the Mobile row. Each
        ' remaining row gets one control: with 3 rows, ReDim Preserve grows the array to indices
        ' 0, 1 and 2, and the counter ends at 2.
        For i As Integer = 0 To objDataViewSyncUserInfo.Table.Rows.Count - 1
            eDatatransferNumberSyncUserInfo = eDatatransferNumberSyncUserInfo + 1

            ReDim Preserve eDataTransfer1SyncUserInfo(eDatatransferNumberSyncUserInfo)

            eDataTransfer1SyncUserInfo(eDatatransferNumberSyncUserInfo) = New AxZKEMKeeper.AxCZKEM()
            ' AccessibleName stores the row position as text, which ties each control to its row
            ' in the view.
            eDataTransfer1SyncUserInfo(eDatatransferNumberSyncUserInfo).AccessibleName = i
            eDataTransfer1SyncUserInfo(eDatatransferNumberSyncUserInfo).CreateControl()
            Me.Controls.Add(eDataTransfer1SyncUserInfo(eDatatransferNumberSyncUserInfo))
        Next

        ' DoEvents lets the form handle its pending messages before the caller goes on to the
        ' download.
        Application.DoEvents()
    End Sub

End Class
