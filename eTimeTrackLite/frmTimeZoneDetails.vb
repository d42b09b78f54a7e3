' Windows Forms dialog that adds or edits one time zone: a name, a description, and three
' start/end periods for each weekday and for three holiday types. On load every mask box is reset
' to "00:00", and when objTimeZone already has a nonzero TimeZoneId the stored record is fetched
' and its semicolon-joined strings are split back into the boxes. Saving joins the boxes into
' those strings, then adds or updates the record through TimeZoneManagement. After a successful
' save, each start/end pair is encoded as one number and a single tab-separated "data update
' timezone" command is queued for the controller list before the form closes. The caller picks
' edit mode by setting objTimeZone.TimeZoneId before the form loads, and can read IsDirty
' afterwards.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Public Class frmTimeZoneDetails
    ''' <summary>
    ''' Only ControllerCommandContent is set here; the object is then handed to
    ''' ControllerCommandManagement together with the list of controllers.
    ''' </summary>
    Dim ObjControllerCommand As New eTimeTrackLiteLibrary.Data.Master.ControllerCommand
    ''' <summary>
    ''' TimeZoneId on this object selects the mode: zero means add, any other value means edit. It
    ''' must be set before Load runs.
    ''' </summary>
    Public objTimeZone As New eTimeTrackLiteLibrary.Data.Master.TimeZone
    ''' <summary>
    ''' Becomes True only after an add or update that returned no error message, so code holding the
    ''' form can tell whether anything changed.
    ''' </summary>
    Public IsDirty As Boolean = False
    Dim SundayTiming As String, MondayTiming As String, TuesdayTiming As String, WeddayTiming As String, ThursdayTiming As String, FridayTiming As String, SatdayTiming As String
    ''' <summary>
    ''' InsertCommand holds the tab-separated body built by TimeZoneCommands and is read when the
    ''' controller command text is assembled.
    ''' </summary>
    Dim HoliDayType1Timing As String, HoliDayType2Timing As String, HoliDayType3Timing As String, InsertCommand As String

    ''' <summary>
    ''' Encoded period values, one per day row and slot. GetTimeZoneCommandsTime must fill them
    ''' before TimeZoneCommands reads them.
    ''' </summary>
    Dim SunTime1 As String, SunTime2 As String, SunTime3 As String
    Dim MonTime1 As String, MonTime2 As String, MonTime3 As String
    Dim TueTime1 As String, TueTime2 As String, TueTime3 As String
    Dim WedTime1 As String, WedTime2 As String, WedTime3 As String
    Dim ThuTime1 As String, ThuTime2 As String, ThuTime3 As String
    Dim FriTime1 As String, FriTime2 As String, FriTime3 As String
    Dim SatTime1 As String, SatTime2 As String, SatTime3 As String
    Dim Hol1Time1 As String, Hol1Time2 As String, Hol1Time3 As String
    Dim Hol2Time1 As String, Hol2Time2 As String, Hol2Time3 As String
    Dim Hol3Time1 As String, Hol3Time2 As String, Hol3Time3 As String

    Private Sub frmTimeZoneDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are set first, so any box that LoadDateTiming does not reach (for example, when
        ' the stored string is empty) still shows "00:00".
        Me.LoadDefaultValues()
        ' A nonzero id means an existing record; the button is relabelled and the stored values
        ' replace the defaults.
        If Not (objTimeZone.TimeZoneId = 0) Then
            Me.btn_save.Text = "Save"
            Me.LoadDetails()
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim objError As New ErrorObj

        ' The trimmed name and description are copied into objTimeZone, which carries them to the
        ' add or update call.
        objTimeZone.TimeZoneName = Trim(txt_TimeZoneName.Text)
        objTimeZone.Description = Trim(txt_Description.Text)

        ' The timing strings must be rebuilt from the boxes before the save call, or the record
        ' would keep the values it was loaded with.
        SetDateTiming()
        'call add for add mode
        If (objTimeZone.TimeZoneId = 0) Then
            ' Add mode. On success the form treats objTimeZone.TimeZoneId as the id of the new
            ' record, for LastAddedId and for the command text.
            TimeZoneManagement.AddTimeZone(objTimeZone, objError)
            If (objError.Message) <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("TimeZone Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.IsDirty = True
                LastAddedId = objTimeZone.TimeZoneId
                Me.TimeZoneCommands()
            End If
        Else
            TimeZoneManagement.UpdateTimeZone(objTimeZone, objError)
            If (objError.Message) <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("TimeZone Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.IsDirty = True
            End If
        End If

        LastAddedId = objTimeZone.TimeZoneId


        ' The controller step runs only when the add or update left no error message. On failure
        ' the form stays open with the user's input.
        If objError.Message = "" Then
            ' A fresh ErrorObj ensures that the check after the controller calls sees only errors
            ' from those calls.
            objError = New ErrorObj
            'Sending Commands To All Controllers for insert to TimeZone'

            Me.TimeZoneCommands()
            ' Resulting text looks like "data update timezone TimezoneId=5", then a tab, then
            ' "SunTime1=0", and so on through Hol3Time3.
            ObjControllerCommand.ControllerCommandContent = "data update timezone " & Me.InsertCommand
            Dim ControllerList As New ArrayList
            ' The same objError passes through the list lookup and the command call, and
            ' ControllerList is filled here before being passed on.
            ControllerManagement.GetControllerList(ControllerList, objError)
            ControllerCommandManagement.AddTimeZoneControllerCommand(ObjControllerCommand, ControllerList, objError)
            If (objError.Message <> "") Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The form closes even if queuing the controller command failed, because the time zone
            ' record was already saved.
            Me.Close()

        End If

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets all sixty boxes (ten rows of three start/end pairs) to "00:00". Every slot then parses
    ''' in SetDateTimingCommand, and an unused pair encodes to 0.
    ''' </summary>
    Private Sub LoadDefaultValues()
        Me.msktxt_SunStart1.Text = "00:00"
        Me.msktxt_SunEnd1.Text = "00:00"
        Me.msktxt_SunStart2.Text = "00:00"
        Me.msktxt_SunEnd2.Text = "00:00"
        Me.msktxt_SunStart3.Text = "00:00"
        Me.msktxt_SunEnd3.Text = "00:00"
        Me.msktxt_MonStart1.Text = "00:00"
        Me.msktxt_MonEnd1.Text = "00:00"
        Me.msktxt_MonStart2.Text = "00:00"
        Me.msktxt_MonEnd2.Text = "00:00"
        Me.msktxt_MonStart3.Text = "00:00"
        Me.msktxt_MonEnd3.Text = "00:00"

        Me.msktxt_TuesStart1.Text = "00:00"
        Me.msktxt_TuesEnd1.Text = "00:00"
        Me.msktxt_TuesStart2.Text = "00:00"
        Me.msktxt_TuesEnd2.Text = "00:00"
        Me.msktxt_TuesStart3.Text = "00:00"
        Me.msktxt_TuesEnd3.Text = "00:00"

        Me.msktxt_WedStart1.Text = "00:00"
        Me.msktxt_WedEnd1.Text = "00:00"
        Me.msktxt_WedStart2.Text = "00:00"
        Me.msktxt_WedEnd2.Text = "00:00"
        Me.msktxt_WedStart3.Text = "00:00"
        Me.msktxt_WedEnd3.Text = "00:00"

        Me.msktxt_ThursStart1.Text = "00:00"
        Me.msktxt_ThursEnd1.Text = "00:00"
        Me.msktxt_ThursStart2.Text = "00:00"
        Me.msktxt_ThursEnd2.Text = "00:00"
        Me.msktxt_ThursStart3.Text = "00:00"
        Me.msktxt_ThursEnd3.Text = "00:00"

        Me.msktxt_FriStart1.Text = "00:00"
        Me.msktxt_FriEnd1.Text = "00:00"
        Me.msktxt_FriStart2.Text = "00:00"
        Me.msktxt_FriEnd2.Text = "00:00"
        Me.msktxt_FriStart3.Text = "00:00"
        Me.msktxt_FriEnd3.Text = "00:00"

        Me.msktxt_SatStart1.Text = "00:00"
        Me.msktxt_SatEnd1.Text = "00:00"
        Me.msktxt_SatStart2.Text = "00:00"
        Me.msktxt_SatEnd2.Text = "00:00"
        Me.msktxt_SatStart3.Text = "00:00"
        Me.msktxt_SatEnd3.Text = "00:00"

        Me.msktxt_HolidayType1Start1.Text = "00:00"
        Me.msktxt_HolidayType1End1.Text = "00:00"
        Me.msktxt_HolidayType1Start2.Text = "00:00"
        Me.msktxt_HolidayType1End2.Text = "00:00"
        Me.msktxt_HolidayType1Start3.Text = "00:00"
        Me.msktxt_HolidayType1End3.Text = "00:00"

        Me.msktxt_HolidayType2Start1.Text = "00:00"
        Me.msktxt_HolidayType2End1.Text = "00:00"
        Me.msktxt_HolidayType2Start2.Text = "00:00"
        Me.msktxt_HolidayType2End2.Text = "00:00"
        Me.msktxt_HolidayType2Start3.Text = "00:00"
        Me.msktxt_HolidayType2End3.Text = "00:00"

        Me.msktxt_HolidayType3Start1.Text = "00:00"
        Me.msktxt_HolidayType3End1.Text = "00:00"
        Me.msktxt_HolidayType3Start2.Text = "00:00"
        Me.msktxt_HolidayType3End2.Text = "00:00"
        Me.msktxt_HolidayType3Start3.Text = "00:00"
        Me.msktxt_HolidayType3End3.Text = "00:00"
    End Sub

    ''' <summary>
    ''' Each row becomes six HH:mm values, each followed by ";", for example
    ''' "08:00;12:00;13:00;17:00;00:00;00:00;". LoadDateTiming's loop bound depends on that trailing
    ''' semicolon.
    ''' </summary>
    Private Sub SetDateTiming()
        objTimeZone.SundayTiming = msktxt_SunStart1.Text & ";" & msktxt_SunEnd1.Text & ";" & msktxt_SunStart2.Text & ";" & msktxt_SunEnd2.Text & ";" & msktxt_SunStart3.Text & ";" & msktxt_SunEnd3.Text & ";"
        objTimeZone.MondayTiming = msktxt_MonStart1.Text & ";" & msktxt_MonEnd1.Text & ";" & msktxt_MonStart2.Text & ";" & msktxt_MonEnd2.Text & ";" & msktxt_MonStart3.Text & ";" & msktxt_MonEnd3.Text & ";"
        objTimeZone.TuesdayTiming = msktxt_TuesStart1.Text & ";" & msktxt_TuesEnd1.Text & ";" & msktxt_TuesStart2.Text & ";" & msktxt_TuesEnd2.Text & ";" & msktxt_TuesStart3.Text & ";" & msktxt_TuesEnd3.Text & ";"
        objTimeZone.WeddayTiming = msktxt_WedStart1.Text & ";" & msktxt_WedEnd1.Text & ";" & msktxt_WedStart2.Text & ";" & msktxt_WedEnd2.Text & ";" & msktxt_WedStart3.Text & ";" & msktxt_WedEnd3.Text & ";"
        objTimeZone.ThursdayTiming = msktxt_ThursStart1.Text & ";" & msktxt_ThursEnd1.Text & ";" & msktxt_ThursStart2.Text & ";" & msktxt_ThursEnd2.Text & ";" & msktxt_ThursStart3.Text & ";" & msktxt_ThursEnd3.Text & ";"
        objTimeZone.FridayTiming = msktxt_FriStart1.Text & ";" & msktxt_FriEnd1.Text & ";" & msktxt_FriStart2.Text & ";" & msktxt_FriEnd2.Text & ";" & msktxt_FriStart3.Text & ";" & msktxt_FriEnd3.Text & ";"
        objTimeZone.SatdayTiming = msktxt_SatStart1.Text & ";" & msktxt_SatEnd1.Text & ";" & msktxt_SatStart2.Text & ";" & msktxt_SatEnd2.Text & ";" & msktxt_SatStart3.Text & ";" & msktxt_SatEnd3.Text & ";"

        objTimeZone.HoliDayType1Timing = msktxt_HolidayType1Start1.Text & ";" & msktxt_HolidayType1End1.Text & ";" & msktxt_HolidayType1Start2.Text & ";" & msktxt_HolidayType1End2.Text & ";" & msktxt_HolidayType1Start3.Text & ";" & msktxt_HolidayType1End3.Text & ";"
        objTimeZone.HoliDayType2Timing = msktxt_HolidayType2Start1.Text & ";" & msktxt_HolidayType2End1.Text & ";" & msktxt_HolidayType2Start2.Text & ";" & msktxt_HolidayType2End2.Text & ";" & msktxt_HolidayType2Start3.Text & ";" & msktxt_HolidayType2End3.Text & ";"
        objTimeZone.HoliDayType3Timing = msktxt_HolidayType3Start1.Text & ";" & msktxt_HolidayType3End1.Text & ";" & msktxt_HolidayType3Start2.Text & ";" & msktxt_HolidayType3End2.Text & ";" & msktxt_HolidayType3Start3.Text & ";" & msktxt_HolidayType3End3.Text & ";"
    End Sub

    ''' <summary>
    ''' Despite the names, each time becomes hour*100+minute, not total minutes. The two values are
    ''' written in hex, joined with a "0" digit, and read back as one hex number. Example:
    ''' "08:30","17:45" gives 830 and 1745, which are "33e" and "6d1". "33e06d1" in hex is 54396625.
    ''' The end hex is padded to three digits, so the result is start * 65536 + end; two "00:00" values give 0.
    ''' </summary>
    Public Function SetDateTimingCommand(ByVal input1 As String, ByVal input2 As String) As String
        Dim Hour1 As Integer
        Dim Hour2 As Integer
        Dim Min1 As Integer
        Dim Min2 As Integer

        ' Part 0 is the hour and any later part is the minute. With "08:30:15" the last part wins,
        ' so Min1 ends up 15.
        For i = 0 To input1.Split(":").Length - 1 Step 1
            If i = 0 Then
                ' The hour is scaled by 100, so "08:30" becomes 800 + 30 = 830 rather than a count
                ' of minutes.
                Hour1 = CInt(input1.Split(":")(i)) * 100
            Else
                Min1 = CInt(input1.Split(":")(i))
            End If
        Next

        Dim TotalMin1 As Integer = Hour1 + Min1
        For i = 0 To input2.Split(":").Length - 1 Step 1
            If i = 0 Then
                Hour2 = CInt(input2.Split(":")(i)) * 100
            Else
                Min2 = CInt(input2.Split(":")(i))
            End If
        Next

        Dim TotalMin2 As Integer = Hour2 + Min2


        ' The start value is written in hex without padding, so its length varies. Only the end
        ' value's width is fixed, which keeps the start in the high bits.
        Dim hexValue As String = Convert.ToString(TotalMin1, 16)
        Dim hexValue2 As String = Convert.ToString(TotalMin2, 16).PadLeft(3, "0"c)

        ' Example: "00:00","23:59" gives "0", "0" and "937", so "00937" parses to 2359; a period
        ' starting at midnight encodes as just the end value. The Long is returned as a String
        ' because of the declared return type.
        Dim DecNum As Long = Long.Parse(hexValue & "0" & hexValue2, System.Globalization.NumberStyles.HexNumber)
        Return DecNum
    End Function

    ''' <summary>
    ''' Fills objTimeZone by its id, then pushes the name, description and the ten timing strings
    ''' into the form.
    ''' </summary>
    Private Sub LoadDetails()
        Dim objError As New ErrorObj
        TimeZoneManagement.GetTimeZoneDetailsById(Me.objTimeZone, objError)
        If (objError.Message) <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Save is disabled after a failed load so the form cannot write the default "00:00"
            ' values and blank name over the stored time zone.
            Me.btn_save.Enabled = False
            Return
        End If

        txt_TimeZoneName.Text = objTimeZone.TimeZoneName
        txt_Description.Text = objTimeZone.Description

        ' Each call passes the six boxes of one row in stored order: start1, end1, start2, end2,
        ' start3, end3.
        Me.LoadDateTiming(objTimeZone.SundayTiming, Me.msktxt_SunStart1, Me.msktxt_SunEnd1, Me.msktxt_SunStart2, Me.msktxt_SunEnd2, Me.msktxt_SunStart3, Me.msktxt_SunEnd3)
        Me.LoadDateTiming(objTimeZone.MondayTiming, Me.msktxt_MonStart1, Me.msktxt_MonEnd1, Me.msktxt_MonStart2, Me.msktxt_MonEnd2, Me.msktxt_MonStart3, Me.msktxt_MonEnd3)
        Me.LoadDateTiming(objTimeZone.TuesdayTiming, Me.msktxt_TuesStart1, Me.msktxt_TuesEnd1, Me.msktxt_TuesStart2, Me.msktxt_TuesEnd2, Me.msktxt_TuesStart3, Me.msktxt_TuesEnd3)
        Me.LoadDateTiming(objTimeZone.WeddayTiming, Me.msktxt_WedStart1, Me.msktxt_WedEnd1, Me.msktxt_WedStart2, Me.msktxt_WedEnd2, Me.msktxt_WedStart3, Me.msktxt_WedEnd3)
        Me.LoadDateTiming(objTimeZone.ThursdayTiming, Me.msktxt_ThursStart1, Me.msktxt_ThursEnd1, Me.msktxt_ThursStart2, Me.msktxt_ThursEnd2, Me.msktxt_ThursStart3, Me.msktxt_ThursEnd3)
        Me.LoadDateTiming(objTimeZone.FridayTiming, Me.msktxt_FriStart1, Me.msktxt_FriEnd1, Me.msktxt_FriStart2, Me.msktxt_FriEnd2, Me.msktxt_FriStart3, Me.msktxt_FriEnd3)
        Me.LoadDateTiming(objTimeZone.SatdayTiming, Me.msktxt_SatStart1, Me.msktxt_SatEnd1, Me.msktxt_SatStart2, Me.msktxt_SatEnd2, Me.msktxt_SatStart3, Me.msktxt_SatEnd3)
        Me.LoadDateTiming(objTimeZone.HoliDayType1Timing, Me.msktxt_HolidayType1Start1, Me.msktxt_HolidayType1End1, Me.msktxt_HolidayType1Start2, Me.msktxt_HolidayType1End2, Me.msktxt_HolidayType1Start3, Me.msktxt_HolidayType1End3)
        Me.LoadDateTiming(objTimeZone.HoliDayType2Timing, Me.msktxt_HolidayType2Start1, Me.msktxt_HolidayType2End1, Me.msktxt_HolidayType2Start2, Me.msktxt_HolidayType2End2, Me.msktxt_HolidayType2Start3, Me.msktxt_HolidayType2End3)
        Me.LoadDateTiming(objTimeZone.HoliDayType3Timing, Me.msktxt_HolidayType3Start1, Me.msktxt_HolidayType3End1, Me.msktxt_HolidayType3Start2, Me.msktxt_HolidayType3End2, Me.msktxt_HolidayType3Start3, Me.msktxt_HolidayType3End3)

    End Sub

    ''' <summary>
    ''' Encodes all thirty start/end pairs from the boxes' current text, not from objTimeZone, so
    ''' the command matches what is on screen.
    ''' </summary>
    Private Sub GetTimeZoneCommandsTime()
        SunTime1 = SetDateTimingCommand(msktxt_SunStart1.Text, msktxt_SunEnd1.Text)
        SunTime2 = SetDateTimingCommand(msktxt_SunStart2.Text, msktxt_SunEnd2.Text)
        SunTime3 = SetDateTimingCommand(msktxt_SunStart3.Text, msktxt_SunEnd3.Text)
        MonTime1 = SetDateTimingCommand(msktxt_MonStart1.Text, msktxt_MonEnd1.Text)
        MonTime2 = SetDateTimingCommand(msktxt_MonStart2.Text, msktxt_MonEnd2.Text)
        MonTime3 = SetDateTimingCommand(msktxt_MonStart3.Text, msktxt_MonEnd3.Text)
        TueTime1 = SetDateTimingCommand(msktxt_TuesStart1.Text, msktxt_TuesEnd1.Text)
        TueTime2 = SetDateTimingCommand(msktxt_TuesStart2.Text, msktxt_TuesEnd2.Text)
        TueTime3 = SetDateTimingCommand(msktxt_TuesStart3.Text, msktxt_TuesEnd3.Text)
        WedTime1 = SetDateTimingCommand(msktxt_WedStart1.Text, msktxt_WedEnd1.Text)
        WedTime2 = SetDateTimingCommand(msktxt_WedStart2.Text, msktxt_WedEnd2.Text)
        WedTime3 = SetDateTimingCommand(msktxt_WedStart3.Text, msktxt_WedEnd3.Text)
        ThuTime1 = SetDateTimingCommand(msktxt_ThursStart1.Text, msktxt_ThursEnd1.Text)
        ThuTime2 = SetDateTimingCommand(msktxt_ThursStart2.Text, msktxt_ThursEnd2.Text)
        ThuTime3 = SetDateTimingCommand(msktxt_ThursStart3.Text, msktxt_ThursEnd3.Text)
        FriTime1 = SetDateTimingCommand(msktxt_FriStart1.Text, msktxt_FriEnd1.Text)
        FriTime2 = SetDateTimingCommand(msktxt_FriStart2.Text, msktxt_FriEnd2.Text)
        FriTime3 = SetDateTimingCommand(msktxt_FriStart3.Text, msktxt_FriEnd3.Text)
        SatTime1 = SetDateTimingCommand(msktxt_SatStart1.Text, msktxt_SatEnd1.Text)
        SatTime2 = SetDateTimingCommand(msktxt_SatStart2.Text, msktxt_SatEnd2.Text)
        SatTime3 = SetDateTimingCommand(msktxt_SatStart3.Text, msktxt_SatEnd3.Text)

        Hol1Time1 = SetDateTimingCommand(msktxt_HolidayType1Start1.Text, msktxt_HolidayType1End1.Text)
        Hol1Time2 = SetDateTimingCommand(msktxt_HolidayType1Start2.Text, msktxt_HolidayType1End2.Text)
        Hol1Time3 = SetDateTimingCommand(msktxt_HolidayType1Start3.Text, msktxt_HolidayType1End3.Text)

        Hol2Time1 = SetDateTimingCommand(msktxt_HolidayType2Start1.Text, msktxt_HolidayType2End1.Text)
        Hol2Time2 = SetDateTimingCommand(msktxt_HolidayType2Start2.Text, msktxt_HolidayType2End2.Text)
        Hol2Time3 = SetDateTimingCommand(msktxt_HolidayType2Start3.Text, msktxt_HolidayType2End3.Text)

        Hol3Time1 = SetDateTimingCommand(msktxt_HolidayType3Start1.Text, msktxt_HolidayType3End1.Text)
        Hol3Time2 = SetDateTimingCommand(msktxt_HolidayType3Start2.Text, msktxt_HolidayType3End2.Text)
        Hol3Time3 = SetDateTimingCommand(msktxt_HolidayType3Start3.Text, msktxt_HolidayType3End3.Text)


    End Sub
  
    ''' <summary>
    ''' Must run after the save call. Its text includes objTimeZone.TimeZoneId, which is zero in add
    ''' mode until the add has run.
    ''' </summary>
    Private Sub TimeZoneCommands()
        Me.GetTimeZoneCommandsTime()                 'Called for Converting Timings

        ' Thirty-one key=value pairs joined by tabs: the id first, then three slots per day from
        ' Sunday to Saturday, then three holiday types. No tab follows the last pair.
        Me.InsertCommand = "TimezoneId=" & objTimeZone.TimeZoneId & vbTab & _
                    "SunTime1=" & SunTime1 & vbTab & "SunTime2=" & SunTime2 & vbTab & "SunTime3=" & SunTime3 & vbTab & _
                     "MonTime1=" & MonTime1 & vbTab & "MonTime2=" & MonTime2 & vbTab & "MonTime3=" & MonTime3 & vbTab & _
                      "TueTime1=" & TueTime1 & vbTab & "TueTime2=" & TueTime2 & vbTab & "TueTime3=" & TueTime3 & vbTab & _
                       "WedTime1=" & WedTime1 & vbTab & "WedTime2=" & WedTime2 & vbTab & "WedTime3=" & WedTime3 & vbTab & _
                        "ThuTime1=" & ThuTime1 & vbTab & "ThuTime2=" & ThuTime2 & vbTab & "ThuTime3=" & ThuTime3 & vbTab & _
                         "FriTime1=" & FriTime1 & vbTab & "FriTime2=" & FriTime2 & vbTab & "FriTime3=" & FriTime3 & vbTab & _
                          "SatTime1=" & SatTime1 & vbTab & "SatTime2=" & SatTime2 & vbTab & "SatTime3=" & SatTime3 & vbTab & _
                          "Hol1Time1=" & Hol1Time1 & vbTab & "Hol1Time2=" & Hol1Time2 & vbTab & "Hol1Time3=" & Hol1Time3 & vbTab & _
                          "Hol2Time1=" & Hol2Time1 & vbTab & "Hol2Time2=" & Hol2Time2 & vbTab & "Hol2Time3=" & Hol2Time3 & vbTab & _
                          "Hol3Time1=" & Hol3Time1 & vbTab & "Hol3Time2=" & Hol3Time2 & vbTab & "Hol3Time3=" & Hol3Time3
    End Sub

    ''' <summary>
    ''' Reverses SetDateTiming by splitting one stored row back into its six boxes. An empty string
    ''' returns at once and leaves the boxes unchanged.
    ''' </summary>
    Private Sub LoadDateTiming(ByVal daytimings As String, ByRef op1 As MaskedTextBox, ByRef op2 As MaskedTextBox, ByRef op3 As MaskedTextBox, ByRef op4 As MaskedTextBox, ByRef op5 As MaskedTextBox, ByRef op6 As MaskedTextBox)
        Dim curDayTiming As String = ""
        Dim i As Integer = 0
        Dim count As Integer = 0
        If daytimings = "" Then
            Return
        End If

        ' The trailing ";" gives an empty last element. Stopping at Length - 2 skips it, so a
        ' seven-element split fills indexes 0 to 5.
        For i = 0 To daytimings.Split(";").Length - 2
            curDayTiming = daytimings.Split(";")(i)
            If i = 0 Then
                op1.Text = curDayTiming
            ElseIf i = 1 Then
                op2.Text = curDayTiming
            ElseIf i = 2 Then
                op3.Text = curDayTiming
            ElseIf i = 3 Then
                op4.Text = curDayTiming
            ElseIf i = 4 Then
                op5.Text = curDayTiming
            Else
                op6.Text = curDayTiming
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns an error message for a bad start/end pair, or Nothing when the pair is acceptable.
    ''' Start is checked before end, so only the first problem is reported.
    ''' </summary>
    Public Function Validation(ByVal StartTime As String, ByVal EndTime As String) As String

        If (Me.IsvalidTime(StartTime) = False) Then
            Return ("Check The Date Format.[Start Work Time]")
        End If
        If (Me.IsvalidTime(EndTime) = False) Then
            Return ("Check The Date Format.[ End Work Time ]")
        End If
        ' Both values are reduced to HH:mm text and converted back, so dates and seconds play no
        ' part and the comparison is by time of day.
        Dim sTime As DateTime = Convert.ToDateTime(StartTime).ToString("HH:mm")
        Dim eTime As DateTime = Convert.ToDateTime(EndTime).ToString("HH:mm")

        ' Equal times are rejected as well, so "09:00" to "09:00" fails just as "17:00" to "09:00"
        ' does.
        If ((sTime > eTime) Or (sTime = eTime)) Then
            Return ("Start Time Should Be Less Than End Time")
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Parses with Convert.ToDateTime under the current culture. On success it rewrites the
    ''' caller's variable as 24-hour HH:mm, so "5:07 PM" becomes "17:07". Any parse exception yields
    ''' False.
    ''' </summary>
    Public Function IsvalidTime(ByRef t As String) As Boolean
        Try
            Dim dt As DateTime = Convert.ToDateTime(t)
            t = dt.ToString("HH:mm")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
