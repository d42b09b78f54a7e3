' Builds one semicolon-separated command string for an access controller panel when OK is pressed,
' and stores it in objControllerCommand.ControllerCommandContentList. Checked reset boxes first
' add delete commands to strCommands1. Holidays and time zones are then loaded through the
' library's management classes and turned into tab-separated, CRLF-terminated text in Holiadystr
' and TimeZoneStr. A builder chosen by PanelType joins the fixed door settings, strCommands1, that
' text, and the caller-supplied AntiPassbackCommand and InterLockCommand into strCommands. The
' caller sets PanelType, SwitchTwoDoorTwoWay and the two extra commands before OK, and reads
' objControllerCommand after the form closes.
Imports eTimeTrackLiteLibrary

Public Class frmControllerCommands
    ''' <summary>
    ''' Each fetch method replaces this with a fresh object before its library call, so Message
    ''' reflects only the most recent fetch.
    ''' </summary>
    Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Receives strCommands only when both fetches succeed; on an error the form closes and the
    ''' list is left as it was.
    ''' </summary>
    Public objControllerCommand As New eTimeTrackLiteLibrary.Data.Master.ControllerCommand
    ''' <summary>
    ''' Compared against the exact texts "1 Door Panel", "2 Door Panel" and "4 Door Panel". Any
    ''' other value leaves strCommands as it already was, which is still assigned to the list.
    ''' </summary>
    Public PanelType As String
    ''' <summary>
    ''' Only consulted when PanelType is "4 Door Panel": True routes that panel to the two-door
    ''' builder instead of the four-door one.
    ''' </summary>
    Public SwitchTwoDoorTwoWay As Boolean
    ''' <summary>
    ''' Holds the complete command text that the panel builder assigns. strCommands1 below collects
    ''' only the reset commands from the check boxes.
    ''' </summary>
    Public strCommands As String = ""
    Public strCommands1 As String = ""
    ''' <summary>
    ''' One line per holiday, appended to by GetAllHolidays and spliced in after "data update
    ''' holiday " by the panel builders.
    ''' </summary>
    Dim Holiadystr As String = ""
    ''' <summary>
    ''' One CRLF-terminated line per time zone, appended to by GetAllTimeZones and spliced in after
    ''' "data update timezone ".
    ''' </summary>
    Dim TimeZoneStr As String = ""
    ''' <summary>
    ''' Encoded slot values for the current time zone row, three per day and per holiday type.
    ''' GetTimeZoneCommandsTime overwrites them before each row's line is formatted.
    ''' </summary>
    Dim SunTime1, SunTime2, SunTime3 As String
    Dim MonTime1, MonTime2, MonTime3 As String
    Dim TueTime1, TueTime2, TueTime3 As String
    Dim WedTime1, WedTime2, WedTime3 As String
    Dim ThuTime1, ThuTime2, ThuTime3 As String
    Dim FriTime1, FriTime2, FriTime3 As String
    Dim SatTime1, SatTime2, SatTime3 As String
    Dim Hol1Time1, Hol1Time2, Hol1Time3 As String
    Dim Hol2Time1, Hol2Time2, Hol2Time3 As String
    Dim Hol3Time1, Hol3Time2, Hol3Time3 As String
    ''' <summary>
    ''' These arrays are filled by GetAllTimeZones and read by GetTimeZoneCommandsTime. An empty
    ''' column gives three unused "00:00" slots for that day. Each array needs at least
    ''' six entries (three start/end pairs) before it is read.
    ''' </summary>
    Private SunTimeArrStr() As String
    Private MonTimeArrStr() As String
    Private TueTimeArrStr() As String
    Private WedTimeArrStr() As String
    Private ThuTimeArrStr() As String
    Private FriTimeArrStr() As String
    Private SatTimeArrStr() As String
    Private Hol1TimeArrStr() As String
    Private Hol2TimeArrStr() As String
    Private Hol3TimeArrStr() As String
    ''' <summary>
    ''' Appended verbatim at the very end of every builder's output, after the fixed "option set
    ''' AntiPassback=0" and "option set InterLock=0". It is followed directly by InterLockCommand,
    ''' with no separator inserted between them.
    ''' </summary>
    Public AntiPassbackCommand As String
    Public InterLockCommand As String

    Private Sub btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ok.Click
        If chk_ResetTransaction.Checked = True Then
        End If
        ' Each checked box appends its own delete command in the order written. For example, user
        ' and holiday checked give "data delete user ;data delete holiday ;". The builders place
        ' this text before their own time zone and holiday delete-and-update steps.
        If chk_ResetUser.Checked = True Then
            strCommands1 = strCommands1 & "data delete user ;"
        End If
        If chk_ResetUserAuthorize.Checked = True Then
            strCommands1 = strCommands1 & "data delete UserAuthorize ;"
        End If
        If chk_ResetTimeZone.Checked = True Then
            strCommands1 = strCommands1 & "data delete timezone ;"
        End If
        If chk_ResetHoliday.Checked = True Then
            strCommands1 = strCommands1 & "data delete holiday ;"
        End If
        If chk_ResetFirstCard.Checked = True Then
            strCommands1 = strCommands1 & "data delete firstcard ;"
        End If
        If chk_ResetMultiCardCombination.Checked = True Then
            strCommands1 = strCommands1 & "data delete multimcard ;"
        End If
        If chk_ResetLinkageSettings.Checked = True Then
            strCommands1 = strCommands1 & "data delete inoutfun ;"
        End If

        ' Holidays are fetched first, and time zones only if that fetch left no error message.
        ' Either failure stops the form before any command text is assigned.
        GetAllHolidays()
        If ObjError.Message = "" Then GetAllTimeZones()
        ' On an error the form closes without choosing a builder, so strCommands and the
        ' controller command list are not touched.
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' A 4 Door Panel switched to two-door two-way gets exactly the same text as a 2 Door
        ' Panel.
        If PanelType = "1 Door Panel" Then
            OneDoorPanelCommands()
        ElseIf PanelType = "2 Door Panel" Then
            TwoDoorPanelCommands()
        ElseIf PanelType = "4 Door Panel" And SwitchTwoDoorTwoWay = False Then
            FourDoorPanelCommands()
        ElseIf PanelType = "4 Door Panel" And SwitchTwoDoorTwoWay = True Then
            TwoDoorPanelCommands()
        End If
        ' Runs whichever branch was taken, including none.
        objControllerCommand.ControllerCommandContentList = strCommands

        Me.Close()

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' For each holiday row it appends "Holiday=&lt;yyyyMMdd&gt;", tab, "HolidayType=&lt;type&gt;",
    ''' tab, "Loop=&lt;1 or 2&gt;" and a CRLF. Loop is 1 when IsAnnualCycle is true and 2 otherwise.
    ''' </summary>
    Private Sub GetAllHolidays()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objview As New DataView
        ' Fills the view and the error object. The loop below runs over whatever rows came back,
        ' and with zero rows Holiadystr is left unchanged.
        eTimeTrackLiteLibrary.Manage.ControllerHolidayManagement.GetControllerHolidays(objview, ObjError)
        Dim j As Integer = 0
        Dim Loop1 As Integer = 0
        For j = 0 To objview.Count - 1
            If objview(j)("IsAnnualCycle") = True Then
                Loop1 = 1
            Else
                Loop1 = 2
            End If
            Holiadystr = Holiadystr & "Holiday=" & CDate(objview(j)("HolidayDate")).ToString("yyyyMMdd") & _
               "" & ControlChars.Tab & "HolidayType=" & _
               CStr(objview(j)("HolidayType")) & ControlChars.Tab & "Loop=" & _
               Loop1 & ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' For each time zone row, the ten day arrays start as six "00:00" entries. Each non-empty
    ''' timing column replaces its array with its own pieces, and the thirty encoded slots are then
    ''' written as one line keyed by TimeZoneId.
    ''' </summary>
    Private Sub GetAllTimeZones()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim Timezonestrg As String
        Dim objview As New DataView
        Dim i As Integer = 0
        Dim TimeZoneDays As String = ""
        eTimeTrackLiteLibrary.Manage.TimeZoneManagement.GetTimeZones(objview, ObjError)
        For i = 0 To objview.Count - 1
            ' Resetting on every row keeps an empty column from inheriting the previous row's
            ' times.
            SunTimeArrStr = GetEmptyTimingArr()
            MonTimeArrStr = GetEmptyTimingArr()
            TueTimeArrStr = GetEmptyTimingArr()
            WedTimeArrStr = GetEmptyTimingArr()
            ThuTimeArrStr = GetEmptyTimingArr()
            FriTimeArrStr = GetEmptyTimingArr()
            SatTimeArrStr = GetEmptyTimingArr()
            Hol1TimeArrStr = GetEmptyTimingArr()
            Hol2TimeArrStr = GetEmptyTimingArr()
            Hol3TimeArrStr = GetEmptyTimingArr()
            ' The column is split on ";" into alternating start and end times. For example,
            ' "08:00;12:00;13:00;17:00;00:00;00:00" yields the three pairs read as slots 1, 2 and
            ' 3.
            If objview(i)("SundayTiming") <> "" Then
                SunTimeArrStr = CStr(objview(i)("SundayTiming")).Split(";")
            End If
            If objview(i)("MondayTiming") <> "" Then
                MonTimeArrStr = CStr(objview(i)("MondayTiming")).Split(";")
            End If
            If objview(i)("TuesdayTiming") <> "" Then
                TueTimeArrStr = CStr(objview(i)("TuesdayTiming")).Split(";")
            End If
            If objview(i)("WednesdayTiming") <> "" Then
                WedTimeArrStr = CStr(objview(i)("WednesdayTiming")).Split(";")
            End If
            If objview(i)("ThursdayTiming") <> "" Then
                ThuTimeArrStr = CStr(objview(i)("ThursdayTiming")).Split(";")
            End If
            If objview(i)("FridayTiming") <> "" Then
                FriTimeArrStr = CStr(objview(i)("FridayTiming")).Split(";")
            End If
            If objview(i)("SaturdayTiming") <> "" Then
                SatTimeArrStr = CStr(objview(i)("SaturdayTiming")).Split(";")
            End If
            If objview(i)("HolidayType1Timing") <> "" Then
                Hol1TimeArrStr = CStr(objview(i)("HolidayType1Timing")).Split(";")
            End If
            If objview(i)("HolidayType2Timing") <> "" Then
                Hol2TimeArrStr = CStr(objview(i)("HolidayType2Timing")).Split(";")
            End If
            If objview(i)("HolidayType3Timing") <> "" Then
                Hol3TimeArrStr = CStr(objview(i)("HolidayType3Timing")).Split(";")
            End If
            ' Must run after all ten arrays are set for this row and before the line below is
            ' built, because it reads the arrays and fills the slot fields that the line
            ' concatenates.
            GetTimeZoneCommandsTime()
            ' Key order is TimezoneId, then Sun through Sat, then Hol1 to Hol3, each with Time1 to
            ' Time3, all tab-separated.
            Timezonestrg = "TimezoneId=" & objview(i)("TimeZoneId") & ControlChars.Tab & "SunTime1=" & SunTime1 & ControlChars.Tab & "SunTime2=" & SunTime2 & ControlChars.Tab & "SunTime3=" & SunTime3 & ControlChars.Tab & "MonTime1=" & MonTime1 & ControlChars.Tab & "MonTime2=" & MonTime2 & ControlChars.Tab & "MonTime3=" & MonTime3 _
                & ControlChars.Tab & "TueTime1=" & TueTime1 & ControlChars.Tab & "TueTime2=" & TueTime2 & ControlChars.Tab & "TueTime3=" & TueTime3 & ControlChars.Tab & "WedTime1=" & WedTime1 & ControlChars.Tab & "WedTime2=" & WedTime2 & ControlChars.Tab & "WedTime3=" & WedTime3 _
                & ControlChars.Tab & "ThuTime1=" & ThuTime1 & ControlChars.Tab & "ThuTime2=" & ThuTime2 & ControlChars.Tab & "ThuTime3=" & ThuTime3 & ControlChars.Tab & "FriTime1=" & FriTime1 & ControlChars.Tab & "FriTime2=" & FriTime2 & ControlChars.Tab & "FriTime3=" & FriTime3 _
                & ControlChars.Tab & "SatTime1=" & SatTime1 & ControlChars.Tab & "SatTime2=" & SatTime2 & ControlChars.Tab & "SatTime3=" & SatTime3 & ControlChars.Tab & "Hol1Time1=" & Hol1Time1 & ControlChars.Tab & "Hol1Time2=" & Hol1Time2 & ControlChars.Tab & "Hol1Time3=" & Hol1Time3 _
                & ControlChars.Tab & "Hol2Time1=" & Hol2Time1 & ControlChars.Tab & "Hol2Time2=" & Hol2Time2 & ControlChars.Tab & "Hol2Time3=" & Hol2Time3 & ControlChars.Tab & "Hol3Time1=" & Hol3Time1 & ControlChars.Tab & "Hol3Time2=" & Hol3Time2 & ControlChars.Tab & "Hol3Time3=" & Hol3Time3
            ' Lines accumulate across rows, so the final text carries every time zone in view
            ' order.
            TimeZoneStr = TimeZoneStr & Timezonestrg & ControlChars.CrLf


        Next
    End Sub

    ''' <summary>
    ''' Three start/end pairs of "00:00". Each pair encodes through SetDateTimingCommand as "0"
    ''' &amp; "0" &amp; "000" = 0, so an unset day sends zeros.
    ''' </summary>
    Private Function GetEmptyTimingArr() As String()
        Return New String() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00"}
    End Function

    ''' <summary>
    ''' For each of the ten arrays, entries 0/1, 2/3 and 4/5 become slots 1, 2 and 3 via
    ''' SetDateTimingCommand, giving thirty values for the current time zone row.
    ''' </summary>
    Private Sub GetTimeZoneCommandsTime()
        SunTime1 = SetDateTimingCommand(CStr(SunTimeArrStr.GetValue(0)), CStr(SunTimeArrStr.GetValue(1)))
        SunTime2 = SetDateTimingCommand(CStr(SunTimeArrStr.GetValue(2)), CStr(SunTimeArrStr.GetValue(3)))
        SunTime3 = SetDateTimingCommand(CStr(SunTimeArrStr.GetValue(4)), CStr(SunTimeArrStr.GetValue(5)))

        MonTime1 = SetDateTimingCommand(CStr(MonTimeArrStr.GetValue(0)), CStr(MonTimeArrStr.GetValue(1)))
        MonTime2 = SetDateTimingCommand(CStr(MonTimeArrStr.GetValue(2)), CStr(MonTimeArrStr.GetValue(3)))
        MonTime3 = SetDateTimingCommand(CStr(MonTimeArrStr.GetValue(4)), CStr(MonTimeArrStr.GetValue(5)))

        TueTime1 = SetDateTimingCommand(CStr(TueTimeArrStr.GetValue(0)), CStr(TueTimeArrStr.GetValue(1)))
        TueTime2 = SetDateTimingCommand(CStr(TueTimeArrStr.GetValue(2)), CStr(TueTimeArrStr.GetValue(3)))
        TueTime3 = SetDateTimingCommand(CStr(TueTimeArrStr.GetValue(4)), CStr(TueTimeArrStr.GetValue(5)))

        WedTime1 = SetDateTimingCommand(CStr(WedTimeArrStr.GetValue(0)), CStr(WedTimeArrStr.GetValue(1)))
        WedTime2 = SetDateTimingCommand(CStr(WedTimeArrStr.GetValue(2)), CStr(WedTimeArrStr.GetValue(3)))
        WedTime3 = SetDateTimingCommand(CStr(WedTimeArrStr.GetValue(4)), CStr(WedTimeArrStr.GetValue(5)))

        ThuTime1 = SetDateTimingCommand(CStr(ThuTimeArrStr.GetValue(0)), CStr(ThuTimeArrStr.GetValue(1)))
        ThuTime2 = SetDateTimingCommand(CStr(ThuTimeArrStr.GetValue(2)), CStr(ThuTimeArrStr.GetValue(3)))
        ThuTime3 = SetDateTimingCommand(CStr(ThuTimeArrStr.GetValue(4)), CStr(ThuTimeArrStr.GetValue(5)))


        FriTime1 = SetDateTimingCommand(CStr(FriTimeArrStr.GetValue(0)), CStr(FriTimeArrStr.GetValue(1)))
        FriTime2 = SetDateTimingCommand(CStr(FriTimeArrStr.GetValue(2)), CStr(FriTimeArrStr.GetValue(3)))
        FriTime3 = SetDateTimingCommand(CStr(FriTimeArrStr.GetValue(4)), CStr(FriTimeArrStr.GetValue(5)))

        SatTime1 = SetDateTimingCommand(CStr(SatTimeArrStr.GetValue(0)), CStr(SatTimeArrStr.GetValue(1)))
        SatTime2 = SetDateTimingCommand(CStr(SatTimeArrStr.GetValue(2)), CStr(SatTimeArrStr.GetValue(3)))
        SatTime3 = SetDateTimingCommand(CStr(SatTimeArrStr.GetValue(4)), CStr(SatTimeArrStr.GetValue(5)))

        Hol1Time1 = SetDateTimingCommand(CStr(Hol1TimeArrStr.GetValue(0)), CStr(Hol1TimeArrStr.GetValue(1)))
        Hol1Time2 = SetDateTimingCommand(CStr(Hol1TimeArrStr.GetValue(2)), CStr(Hol1TimeArrStr.GetValue(3)))
        Hol1Time3 = SetDateTimingCommand(CStr(Hol1TimeArrStr.GetValue(4)), CStr(Hol1TimeArrStr.GetValue(5)))

        Hol2Time1 = SetDateTimingCommand(CStr(Hol2TimeArrStr.GetValue(0)), CStr(Hol2TimeArrStr.GetValue(1)))
        Hol2Time2 = SetDateTimingCommand(CStr(Hol2TimeArrStr.GetValue(2)), CStr(Hol2TimeArrStr.GetValue(3)))
        Hol2Time3 = SetDateTimingCommand(CStr(Hol2TimeArrStr.GetValue(4)), CStr(Hol2TimeArrStr.GetValue(5)))

        Hol3Time1 = SetDateTimingCommand(CStr(Hol3TimeArrStr.GetValue(0)), CStr(Hol3TimeArrStr.GetValue(1)))
        Hol3Time2 = SetDateTimingCommand(CStr(Hol3TimeArrStr.GetValue(2)), CStr(Hol3TimeArrStr.GetValue(3)))
        Hol3Time3 = SetDateTimingCommand(CStr(Hol3TimeArrStr.GetValue(4)), CStr(Hol3TimeArrStr.GetValue(5)))


    End Sub
    ''' <summary>
    ''' Packs a start and end time into one decimal string. Each time becomes HHMM as an integer,
    ''' for example "08:30" gives 830. That integer is written in hex, and the hex strings are
    ''' joined with a "0" between them, then read back as one hex number. Example: 08:30 and 17:45
    ''' give 830 = 33E and 1745 = 6D1, joined as "33E06D1" = 54396625, which is 830 * 65536 + 1745.
    ''' The end hex is padded to three digits, so the result always equals start * 65536 + end.
    ''' </summary>
    Public Function SetDateTimingCommand(ByVal input1 As String, ByVal input2 As String) As String
        Dim i As Integer = 0
        Dim hour1 As Integer
        Dim min1 As Integer
        Dim resultant1 As Integer
        Dim hour2 As Integer
        Dim min2 As Integer
        Dim resultant2 As Integer
        Dim stgResultant1 As String
        Dim stgResultant2 As String
        Dim stgResultantHex As String
        ' Re-splits on ":" every pass. Part 0 gives hours times 100, and any later part overwrites
        ' the minutes. "08:30" gives 800 + 30 = 830, while an input with no colon such as "8"
        ' leaves minutes at 0 and gives 800. A non-numeric part makes CInt throw.
        Do While (i < input1.Split(":").Length)
            If i = 0 Then
                hour1 = CInt(input1.Split(":")(i)) * 100
            Else
                min1 = CInt(input1.Split(":")(i))
            End If
            i = i + 1
        Loop
        resultant1 = hour1 + min1
        '----
        i = 0
        ' Same parse for the end time, using the index i reset to 0 just above.
        Do While (i < input2.Split(":").Length)
            If i = 0 Then
                hour2 = CInt(input2.Split(":")(i)) * 100
            Else
                min2 = CInt(input2.Split(":")(i))
            End If
            i = i + 1
        Loop
        resultant2 = hour2 + min2
        ' Convert.ToString with base 16 yields lowercase hex digits, which the HexNumber parse
        ' below accepts.
        stgResultant1 = Convert.ToString(resultant1, 16)
        ' An end of 0:05 gives 5, which becomes "5" and then "005". This keeps the end in the last
        ' three hex digits, so the "0" separator always lands in the fourth digit.
        stgResultant2 = Convert.ToString(resultant2, 16).PadLeft(3, "0"c)
        stgResultantHex = stgResultant1 & "0" & stgResultant2
        ' The joined text is read as one hex number. For example, start 00:00 and end 00:05 give
        ' "0" & "0" & "005", which equals 5.
        Dim hexvalue As Long = Long.Parse(stgResultantHex, System.Globalization.NumberStyles.HexNumber)
        ' Returned as decimal text, for example "54396625", which the time zone line inserts
        ' directly.
        Return CStr(hexvalue)
    End Function

    ''' <summary>
    ''' Command order: set date and time, apply door 1 defaults, delete transactions, and zero
    ''' Door1ValidTZ, AntiPassback and InterLock. Then come the reset commands, the time zone and
    ''' holiday delete-and-update, and door 1 defaults again, which restores Door1ValidTZ to 1.
    ''' Finally door 1 first-card and multi-card data are cleared, inoutfun is deleted, AntiPassback
    ''' and InterLock are zeroed, and the caller's two commands follow.
    ''' </summary>
    Private Sub OneDoorPanelCommands()

        strCommands = "OPTION SET DateTime;option set Door1SensorType=0,Door1Drivertime=5,Door1Detectortime=0,Door1CloseAndLock=0" & _
                      ",Door1VerifyType=0,Door1ValidTZ=1,Door1KeepOpenTimeZone=0,Reader1WGType=1,Door1Intertime=2,Door1ReaderType=0" & _
                      ",Door1ForcePassWord=,Door1SupperPassWord=;data delete transaction ;option set Door1ValidTZ=0;option set AntiPassback=0;option set InterLock=0 ;" & _
                      strCommands1 & "data delete timezone ;data update timezone " & TimeZoneStr & ";data delete holiday ;data update holiday " & _
                      Holiadystr & " ; option set Door1SensorType=0,Door1Drivertime=5,Door1Detectortime=0,Door1CloseAndLock=0" & _
                      ",Door1VerifyType=0,Door1ValidTZ=1,Door1KeepOpenTimeZone=0,Reader1WGType=1,Door1Intertime=2,Door1ReaderType=0" & _
                      ",Door1ForcePassWord=,Door1SupperPassWord=;data delete firstcard DoorID=1;option set Door1FirstCardOpenDoor=0" & _
                      ";data delete multimcard DoorId=1;option set Door1MultiCardOpenDoor=0;data delete inoutfun ;option set AntiPassback=0 ;option set InterLock=0;" & _
                       AntiPassbackCommand & InterLockCommand
    End Sub

    ''' <summary>
    ''' Same sequence as the one-door builder, with a Door2 block after each Door1 block and
    ''' first-card and multi-card clears for door IDs 1 and 2. Only Door1ValidTZ is zeroed before
    ''' the time zone reload.
    ''' </summary>
    Private Sub TwoDoorPanelCommands()
        strCommands = "OPTION SET DateTime;option set Door1SensorType=0,Door1Drivertime=5,Door1Detectortime=0,Door1CloseAndLock=0" & _
                      ",Door1VerifyType=0,Door1ValidTZ=1,Door1KeepOpenTimeZone=0,Reader1WGType=1,Door1Intertime=2,Door1ReaderType=0" & _
                      ",Door1ForcePassWord=,Door1SupperPassWord=;option set Door2SensorType=0,Door2Drivertime=5,Door2Detectortime=0,Door2CloseAndLock=0" & _
                      ",Door2VerifyType=0,Door2ValidTZ=1,Door2KeepOpenTimeZone=0,Reader2WGType=1,Door2Intertime=2,Door2ReaderType=0" & _
                      ",Door2ForcePassWord=,Door2SupperPassWord=;data delete transaction ;option set Door1ValidTZ=0;option set AntiPassback=0;option set InterLock=0 ;" & _
                       strCommands1 & "data delete timezone ;data update timezone " & TimeZoneStr & ";data delete holiday ;data update holiday " & _
                       Holiadystr & ";option set Door1SensorType=0,Door1Drivertime=5,Door1Detectortime=0,Door1CloseAndLock=0" & _
                       ",Door1VerifyType=0,Door1ValidTZ=1,Door1KeepOpenTimeZone=0,Reader1WGType=1,Door1Intertime=2,Door1ReaderType=0" & _
                      ",Door1ForcePassWord=,Door1SupperPassWord=;option set Door2SensorType=0,Door2Drivertime=5,Door2Detectortime=0,Door2CloseAndLock=0" & _
                      ",Door2VerifyType=0,Door2ValidTZ=1,Door2KeepOpenTimeZone=0,Reader2WGType=1,Door2Intertime=2,Door2ReaderType=0" & _
                      ",Door2ForcePassWord=,Door2SupperPassWord=;data delete firstcard DoorID=1;option set Door1FirstCardOpenDoor=0" & _
                      ";data delete multimcard DoorId=1;option set Door1MultiCardOpenDoor=0;data delete firstcard DoorID=2;option set Door2FirstCardOpenDoor=0" & _
                      ";data delete multimcard DoorId=2;option set Door2MultiCardOpenDoor=0;data delete inoutfun ;option set AntiPassback=0 ;option set InterLock=0;" & _
                       AntiPassbackCommand & InterLockCommand
    End Sub

    ''' <summary>
    ''' Same sequence again, with door blocks and first-card and multi-card clears for doors 1
    ''' through 4. Only Door1ValidTZ is zeroed before the reload, and the caller's two commands
    ''' still come last.
    ''' </summary>
    Private Sub FourDoorPanelCommands()
        strCommands = "OPTION SET DateTime;option set Door1SensorType=0,Door1Drivertime=5,Door1Detectortime=0,Door1CloseAndLock=0" & _
                      ",Door1VerifyType=0,Door1ValidTZ=1,Door1KeepOpenTimeZone=0,Reader1WGType=1,Door1Intertime=2,Door1ReaderType=0" & _
                      ",Door1ForcePassWord=,Door1SupperPassWord=;option set Door2SensorType=0,Door2Drivertime=5,Door2Detectortime=0,Door2CloseAndLock=0" & _
                      ",Door2VerifyType=0,Door2ValidTZ=1,Door2KeepOpenTimeZone=0,Reader2WGType=1,Door2Intertime=2,Door2ReaderType=0" & _
                      ",Door2ForcePassWord=,Door2SupperPassWord=;option set Door3SensorType=0,Door3Drivertime=5" & _
                      ",Door3Detectortime=0,Door3CloseAndLock=0,Door3VerifyType=0,Door3ValidTZ=1,Door3KeepOpenTimeZone=0,Reader3WGType=1" & _
                      ",Door3Intertime=2,Door3ReaderType=0,Door3ForcePassWord=,Door3SupperPassWord=;option set Door4SensorType=0,Door4Drivertime=5" & _
                      ",Door4Detectortime=0,Door4CloseAndLock=0,Door4VerifyType=0,Door4ValidTZ=1,Door4KeepOpenTimeZone=0,Reader4WGType=1" & _
                      ",Door4Intertime=2,Door4ReaderType=0,Door4ForcePassWord=,Door4SupperPassWord=;data delete transaction ;option set Door1ValidTZ=0;option set AntiPassback=0;option set InterLock=0 ;" & _
                       strCommands1 & "data delete timezone ;data update timezone " & TimeZoneStr & ";data delete holiday ;data update holiday " & _
                       Holiadystr & ";option set Door1SensorType=0,Door1Drivertime=5,Door1Detectortime=0,Door1CloseAndLock=0" & _
                       ",Door1VerifyType=0,Door1ValidTZ=1,Door1KeepOpenTimeZone=0,Reader1WGType=1,Door1Intertime=2,Door1ReaderType=0" & _
                      ",Door1ForcePassWord=,Door1SupperPassWord=;option set Door2SensorType=0,Door2Drivertime=5,Door2Detectortime=0,Door2CloseAndLock=0" & _
                      ",Door2VerifyType=0,Door2ValidTZ=1,Door2KeepOpenTimeZone=0,Reader2WGType=1,Door2Intertime=2,Door2ReaderType=0" & _
                      ",Door2ForcePassWord=,Door2SupperPassWord=;option set Door3SensorType=0,Door3Drivertime=5" & _
                      ",Door3Detectortime=0,Door3CloseAndLock=0,Door3VerifyType=0,Door3ValidTZ=1,Door3KeepOpenTimeZone=0,Reader3WGType=1" & _
                      ",Door3Intertime=2,Door3ReaderType=0,Door3ForcePassWord=,Door3SupperPassWord=;option set Door4SensorType=0,Door4Drivertime=5" & _
                      ",Door4Detectortime=0,Door4CloseAndLock=0,Door4VerifyType=0,Door4ValidTZ=1,Door4KeepOpenTimeZone=0,Reader4WGType=1" & _
                      ",Door4Intertime=2,Door4ReaderType=0,Door4ForcePassWord=,Door4SupperPassWord=;data delete firstcard DoorID=1;option set Door1FirstCardOpenDoor=0" & _
                      ";data delete multimcard DoorId=1;option set Door1MultiCardOpenDoor=0 " & _
                      ";data delete firstcard DoorID=2;option set Door2FirstCardOpenDoor=0;data delete multimcard DoorId=2;option set Door2MultiCardOpenDoor=0" & _
                      ";data delete firstcard DoorID=3;option set Door3FirstCardOpenDoor=0;data delete multimcard DoorId=3;option set Door3MultiCardOpenDoor=0" & _
                      ";data delete firstcard DoorID=4;option set Door4FirstCardOpenDoor=0;data delete multimcard DoorId=4;option set Door4MultiCardOpenDoor=0" & _
                      ";data delete inoutfun ;option set AntiPassback=0;option set InterLock=0;" & _
                       AntiPassbackCommand & InterLockCommand
    End Sub
End Class
