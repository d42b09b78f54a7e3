Imports System.IO
Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Master
Imports Xunit

''' <summary>eTimeTrackLite's shift, time zone and entry edit dialogs, the monthly shift roster and the terminal time zone window.</summary>
<Collection("Database")>
Public Class EditDialogsRosterAndTerminalTimeZoneTests

    ''' <summary>A record deleted while its list was open: the dialog says so and offers no save.</summary>
    <Fact>
    Public Sub EditDialogsSayTheirRecordIsGoneAndCannotSave()
        ' Main.objLoginUser is shared state that each test sets again before its forms are built;
        ' here it is an admin over company 1.
        Using Db As New TestDatabase
            Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True}
            Dim Driver As New FormDriver
            ' Each dialog gets record id 99, which the fresh test database lacks, so all seven
            ' open on a missing record.
            Dim Dialogs As Form() = {
                New frmShiftDetails With {.ObjShift = New Shift With {.ShiftId = 99}},
                New frmShiftCalendarDetails With {.ObjShiftCalendar = New ShiftCalendar With {.ShiftCalendarId = 99}},
                New frmShiftGroups With {.objShiftGroup = New ShiftGroup With {.ShiftGroupId = 99}},
                New frmTimeZoneDetails With {.objTimeZone = New Data.Master.TimeZone With {.TimeZoneId = 99}},
                New frmUpadeLeaveEntry With {.objLeaveEntry = New LeaveEntry With {.LeaveEntryId = 99}},
                New frmUpdateManualEntry With {.objManualEntry = New ManualEntry With {.ManualEntryId = 99, .EntryTableName = "ManualEntries"}},
                New frmUpdateSpecialEntries With {.objSpecialEntry = New SpecialEntry With {.SpecialEntryId = 99}}}
            ' Holds one flag per dialog, in the order of Dialogs: whether its save button was
            ' still enabled after the not-found message.
            Dim Saves As New List(Of Boolean)
            For Each Dialog As Form In Dialogs
                Driver.Run(Dialog, Sub() Dialog.Show())
                ' The dialogs name their save button differently, so the first control found under
                ' any of the three names, searched through all children, is read; First throws if
                ' a dialog has none, failing the test.
                Saves.Add({"btn_save", "btn_update", "btn_Add"}.SelectMany(Function(N) Dialog.Controls.Find(N, True)).First().Enabled)
                Dialog.Close()
            Next
            ' Seven messages, one per dialog and in list order; the manual entry dialog reports a
            ' log record and the special entry dialog an entry.
            Assert.Equal({"Error|Shift not found.", "Error|Shift calendar not found.", "Error|Shift group not found.", "Error|Time zone not found.",
                          "Error|Leave entry not found.", "Error|Log record not found.", "Error|Entry not found."}, Driver.Shown.ToArray())
            ' Passes only if no dialog left its save button enabled.
            Assert.DoesNotContain(True, Saves)
            ' A shift that is there opens as before, ready to update.
            Dim Existing As New frmShiftDetails With {.ObjShift = New Shift With {.ShiftId = 2}}
            ' Shift 2 exists in the test database as "General Shift", so the same dialog loads it
            ' and keeps btn_Add enabled; name and flag are compared together as strings.
            Driver.Run(Existing, Sub() Existing.Show())
            Assert.Equal({"General Shift", "True"}, {Existing.txt_ShiftFullName.Text, CStr(Existing.btn_Add.Enabled)})
            Existing.Close()
        End Using
    End Sub

    ''' <summary>Day 2 takes a shift whose name holds a "-": it is saved with that shift, not day 1's.</summary>
    <Fact>
    Public Sub MonthlyRosterSavesEachDaysOwnShift()
        Using Db As New TestDatabase
            Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True}
            ' Insert returns the new shift's id, used in the final check; its short name "A-B"
            ' holds the same "-" that roster cells use between day and shift.
            Dim Split As Integer = DatabaseConnection.Insert("INSERT INTO Shifts (ShiftFullName, ShiftShortName, ShiftBeginTime, ShiftEndTime) VALUES ('Split','A-B','08:00','20:00')")
            Dim Driver As New FormDriver
            Dim Form As New frmShiftRotationMasterDetails
            Driver.Run(Form, Sub() Form.Show())
            Form.txt_ShiftRotationName.Text = "Month"
            Form.rbtn_Monthly.Checked = True
            ' Cells take the form day, dash, short name: "1-GS" for day 1, and "2-A-B", whose
            ' short name itself contains a dash, for day 2.
            Form.DG_Day.Rows(0).Cells(0).Value = "1-GS"
            Form.DG_Day.Rows(0).Cells(1).Value = "2-A-B"
            Driver.Click(Form, "btn_Save_Click")
            Assert.Equal({"Success|Shift Rotation Master Added Successfully. "}, Driver.Shown.ToArray())
            ' The three ids are joined into one string so a single scalar checks them all: day 1
            ' is GS as shift 2, day 2 the new shift, day 3 unset as 0; if Split got id 7 the
            ' expected text is "2|7|0".
            Assert.Equal("2|" & Split & "|0", DatabaseConnection.ExecuteScalar("SELECT ShiftId1 || '|' || ShiftId2 || '|' || ShiftId3 FROM ShiftRotationMasters"))
        End Using
    End Sub

    ''' <summary>Index "00" is zero and is refused before the terminal is written; "05" reads and saves index 5.</summary>
    <Fact>
    Public Sub TerminalTimeZoneIndexZeroIsRefused()
        Using Db As New TestDatabase
            ' Terminal contents live in one text file per address under TerminalFile.Folder, here
            ' inside the test's own folder.
            zkemkeeper.TerminalFile.Folder = Path.Combine(Db.Folder, "devices")
            Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
            ' The terminal holds time zone 5, with the block "08001730" repeated seven times; the
            ' enquiry below reads Monday's begin time from it as 08:00.
            File.WriteAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), {"ProductCode=x 2008", "tz|5|" & String.Concat(Enumerable.Repeat("08001730", 7))})
            Dim Driver As New FormDriver
            Dim Form As New frmUpdateTimeZones With {.IpAddress = "127.0.0.1", .ConnectionType = "Tcp/IP"}
            Driver.Run(Form, Sub() Form.Show())
            ' The index is typed with a leading zero; "05" is read as index 5.
            Form.mstxt_TZIndex.Text = "05"
            Driver.Click(Form, "btn_TzEnquiry_Click")
            Assert.Equal("08:00", Form.DTP_MonBeginTime.Value.ToString("HH:mm"))
            ' "00" reads as zero, which the save refuses with an error before the terminal file is
            ' written.
            Form.mstxt_TZIndex.Text = "00"
            Driver.Click(Form, "btn_Save_Click")
            Form.mstxt_TZIndex.Text = "05"
            Driver.Click(Form, "btn_Save_Click")
            ' Exactly one error then one success: the refused save and the later save under index
            ' 5.
            Assert.Equal({"Error|Please enter the time zone index greater than Zero.", "Success|Time Zone Details Updated Successfully."}, Driver.Shown.ToArray())
            Dim Terminal As String() = File.ReadAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"))
            ' Spaces are stripped before the check, so a padded index-0 line would still be
            ' caught.
            Assert.DoesNotContain(Terminal, Function(L) L.Replace(" ", "").StartsWith("tz|0|"))
        End Using
    End Sub

End Class
