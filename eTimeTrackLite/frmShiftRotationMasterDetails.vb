' Lets a user create or edit a shift rotation in daily, weekly or monthly form, and saves it
' through ShiftRotationMasterManagement. On load, the shift lists are filled, the Saturday and
' day-of-week lists are set up, and a 5 by 7 grid is numbered 1 to 31. If ObjShiftRotationMaster
' already carries a non-zero id, its stored record is then read back into these controls. Monthly
' grid cells hold "day" or "day-shiftname" text: the Select Shift menu edits that text, saving
' maps names back to ids through ArrShiftList, and loading maps ids to names. Saving copies the
' form into ObjShiftRotationMaster, lets one Process method fill the per-day ids, day labels and
' comma-terminated Shiftidlist, and then adds or updates the record.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmShiftRotationMasterDetails

    ''' <summary>
    ''' Form-level error holder, replaced with a fresh ErrorObj by each load method; btn_Save_Click
    ''' declares its own local one instead.
    ''' </summary>
    Private objError As New ErrorObj
    ''' <summary>
    ''' The record being edited and later saved. If a caller sets ShiftRotationMasterId to a
    ''' non-zero value before the form loads, LoadDetails reads that record back in; with 0 the save
    ''' adds a new record.
    ''' </summary>
    Public ObjShiftRotationMaster As New ShiftRotationMaster
    Private SelectedDate As String
    Private SelectedShift As String
    Public ArrDatelist As New ArrayList
    ''' <summary>
    ''' Shift records (RecordList items with Id and Name) loaded once by LoadShiftForChecking. It is
    ''' the lookup table between the shift names shown in the monthly grid and the shift ids stored
    ''' on the record, used in both directions.
    ''' </summary>
    Public ArrShiftList As New ArrayList
    ''' <summary>
    ''' Set True once the master row has been added or updated without an error message. It is
    ''' public so the code that opened the form can read it after the form closes.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Small font built lazily in PopulateGrid and reused for every grid cell, so rebuilding the
    ''' grid does not create a new Font per cell.
    ''' </summary>
    Private CellFont As Font

    ''' <summary>
    ''' The order matters. LoadBasicDefaultValues fills ArrShiftList and binds the shift combos, and
    ''' PopulateGrid numbers the grid. Both must run before LoadDetails selects saved ids in those
    ''' combos and appends shift names to the numbered cells.
    ''' </summary>
    Private Sub frmShiftRotationMasters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadBasicDefaultValues()
        LoadWeekOff()
        PopulateGrid()
        ' An id of 0 means a new rotation, so the controls keep their defaults.
        If ObjShiftRotationMaster.ShiftRotationMasterId <> 0 Then
            LoadDetails()
        End If
    End Sub

#Region "Load controls"
    ''' <summary>
    ''' Fills the shared lookup list, binds all fourteen shift combos, and sets the starting state
    ''' of the daily section.
    ''' </summary>
    Private Sub LoadBasicDefaultValues()
        ' Must run first, because getShiftName and ProcessMonthlyRotationShift both search
        ' ArrShiftList.
        LoadShiftForChecking()
        LoadWeeklyandDailyShift(drp_WeeklyShift1)
        LoadWeeklyandDailyShift(drp_WeeklyShift2)
        LoadWeeklyandDailyShift(drp_WeeklyShift3)
        LoadWeeklyandDailyShift(drp_WeeklyShift4)
        LoadWeeklyandDailyShift(drp_WeeklyShift5)
        LoadWeeklyandDailyShift(drp_WeeklyShift6)
        LoadWeeklyandDailyShift(drp_WeeklyShift7)

        LoadWeeklyandDailyShift(drp_DailyShift1)
        LoadWeeklyandDailyShift(drp_DailyShift2)
        LoadWeeklyandDailyShift(drp_DailyShift3)
        LoadWeeklyandDailyShift(drp_DailyShift4)
        LoadWeeklyandDailyShift(drp_DailyShift5)
        LoadWeeklyandDailyShift(drp_DailyShift6)
        LoadWeeklyandDailyShift(drp_DailyShift7)

        ' Only day 1 starts usable. The chk_ day handlers unlock each later day once the day
        ' before it is checked, so through the UI a daily rotation is always a run of days
        ' starting at day 1.
        chk_1stDay.Enabled = True
        drp_DailyShift1.Enabled = True
        chk_2ndDay.Enabled = False
        drp_DailyShift2.Enabled = False
        chk_3rdDay.Enabled = False
        drp_DailyShift3.Enabled = False
        chk_4thDay.Enabled = False
        drp_DailyShift4.Enabled = False
        chk_5thDay.Enabled = False
        drp_DailyShift5.Enabled = False
        chk_6thDay.Enabled = False
        drp_DailyShift6.Enabled = False
        chk_7thDay.Enabled = False
        drp_DailyShift7.Enabled = False
    End Sub
#End Region

#Region "Select the shift from the list"
    ''' <summary>
    ''' Applies the shift picked in frmSelectShift to every selected cell of the monthly grid. The
    ''' day number before the first "-" is always kept, and only the shift part is added, replaced
    ''' or removed. With "Night" picked, "12" becomes "12-Night" and "12-Day" becomes "12-Night";
    ''' with "None" picked, "12-Day" becomes "12".
    ''' </summary>
    Private Sub SelectShiftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectShiftToolStripMenuItem.Click
        Dim frm As New frmSelectShift
        Dim i As Integer
        ' The dialog is modal, so SelectedShift is read only after it closes; an empty result
        ' leaves the grid untouched.
        frm.ShowDialog()
        SelectedDate = ""
        i = 0
        ArrDatelist.Clear()
        SelectedShift = frm.SelectedShift
        If SelectedShift <> "" Then
            While i < DG_Day.SelectedCells.Count
                ' Cells past day 31 are never given a value by PopulateGrid, so they are skipped
                ' here.
                If DG_Day.SelectedCells(i).Value <> Nothing Then
                    ' A split result with more than one part means the cell already carries a
                    ' shift name after its day number.
                    If (DG_Day.SelectedCells(i).Value.ToString.Split("-").Length > 1) Then
                        If SelectedShift = "None" Then
                            ' Split("-")(0) is the text before the first dash, which is the day
                            ' number from PopulateGrid.
                            DG_Day.SelectedCells(i).Value = DG_Day.SelectedCells(i).Value.Split("-")(0)
                        Else
                            DG_Day.SelectedCells(i).Value = DG_Day.SelectedCells(i).Value.Split("-")(0) + "-" + SelectedShift
                        End If
                    Else
                        If SelectedShift = "None" Then
                            DG_Day.SelectedCells(i).Value = DG_Day.SelectedCells(i).Value
                        Else
                            DG_Day.SelectedCells(i).Value = DG_Day.SelectedCells(i).Value + "-" + SelectedShift
                        End If
                    End If
                End If
                i = i + 1
            End While
        End If
    End Sub
#End Region

#Region "Rbtn_" 'Rotation Type been changed
    ''' <summary>
    ''' Only switches which group box is enabled. Values in the other groups stay as they are, and
    ''' btn_Save_Click reads only the group that belongs to the checked type.
    ''' </summary>
    Private Sub rbtn_Daily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Daily.CheckedChanged
        If rbtn_Daily.Checked = True Then
            Grp_Daily.Enabled = True
            Grp_Weekly.Enabled = False
            Grp_Monthly.Enabled = False
        End If
    End Sub

    Private Sub rbtn_Monthly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Monthly.CheckedChanged
        If rbtn_Monthly.Checked = True Then
            Grp_Daily.Enabled = False
            Grp_Weekly.Enabled = False
            Grp_Monthly.Enabled = True
            ' PopulateGrid rewrites cells 1 to 31 as bare numbers, so any shift names already
            ' placed in the grid are dropped each time Monthly becomes checked, including when
            ' LoadDetails checks it.
            PopulateGrid()
        End If
    End Sub

    Private Sub rbtn_Weekly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Weekly.CheckedChanged
        If rbtn_Weekly.Checked = True Then
            Grp_Daily.Enabled = False
            Grp_Weekly.Enabled = True
            Grp_Monthly.Enabled = False
        End If
    End Sub

#End Region

#Region "btn_" 'Click event for the buttons on the form

    ''' <summary>
    ''' Closes without saving, and IsDirty keeps whatever value it already had.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

#End Region

#Region "chk_" 'Checked changed event for the checkbox on the form
    ''' <summary>
    ''' Unchecking day 1 clears and disables days 2 to 7, and each of those Checked changes also
    ''' raises the later handlers, which repeat the same clearing. Checking day 1 unlocks only day
    ''' 2.
    ''' </summary>
    Private Sub chk_1stDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_1stDay.CheckedChanged
        If chk_1stDay.Checked = True Then
            chk_2ndDay.Enabled = True
            drp_DailyShift2.Enabled = True
        Else
            chk_2ndDay.Checked = False
            chk_3rdDay.Checked = False
            chk_4thDay.Checked = False
            chk_5thDay.Checked = False
            chk_6thDay.Checked = False
            chk_7thDay.Checked = False

            chk_2ndDay.Enabled = False
            drp_DailyShift2.Enabled = False
            chk_3rdDay.Enabled = False
            drp_DailyShift3.Enabled = False
            chk_4thDay.Enabled = False
            drp_DailyShift4.Enabled = False
            chk_5thDay.Enabled = False
            drp_DailyShift5.Enabled = False
            chk_6thDay.Enabled = False
            drp_DailyShift6.Enabled = False
            chk_7thDay.Enabled = False
            drp_DailyShift7.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The same cascade one step down: checking day 2 unlocks day 3, and unchecking it clears and
    ''' locks days 3 to 7. The handlers for days 3 to 6 follow the same pattern, each touching only
    ''' the days after it.
    ''' </summary>
    Private Sub chk_2ndDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_2ndDay.CheckedChanged
        If chk_2ndDay.Checked = True Then
            chk_3rdDay.Enabled = True
            drp_DailyShift3.Enabled = True
        Else
            chk_3rdDay.Checked = False
            chk_3rdDay.Enabled = False
            drp_DailyShift3.Enabled = False
            chk_4thDay.Checked = False
            chk_4thDay.Enabled = False
            drp_DailyShift4.Enabled = False
            chk_5thDay.Checked = False
            chk_5thDay.Enabled = False
            drp_DailyShift5.Enabled = False
            chk_6thDay.Checked = False
            chk_6thDay.Enabled = False
            drp_DailyShift6.Enabled = False
            chk_7thDay.Checked = False
            chk_7thDay.Enabled = False
            drp_DailyShift7.Enabled = False
        End If
    End Sub

    Private Sub chk_3rdDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_3rdDay.CheckedChanged
        If chk_3rdDay.Checked = True Then
            chk_4thDay.Enabled = True
            drp_DailyShift4.Enabled = True
        Else
            chk_4thDay.Checked = False
            chk_4thDay.Enabled = False
            drp_DailyShift4.Enabled = False
            chk_5thDay.Checked = False
            chk_5thDay.Enabled = False
            drp_DailyShift5.Enabled = False
            chk_6thDay.Checked = False
            chk_6thDay.Enabled = False
            drp_DailyShift6.Enabled = False
            chk_7thDay.Checked = False
            chk_7thDay.Enabled = False
            drp_DailyShift7.Enabled = False
        End If
    End Sub

    Private Sub chk_4thDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_4thDay.CheckedChanged
        If chk_4thDay.Checked = True Then
            chk_5thDay.Enabled = True
            drp_DailyShift5.Enabled = True
        Else
            chk_5thDay.Checked = False
            chk_5thDay.Enabled = False
            drp_DailyShift5.Enabled = False
            chk_6thDay.Checked = False
            chk_6thDay.Enabled = False
            drp_DailyShift6.Enabled = False
            chk_7thDay.Checked = False
            chk_7thDay.Enabled = False
            drp_DailyShift7.Enabled = False
        End If
    End Sub

    Private Sub chk_5thDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_5thDay.CheckedChanged
        If chk_5thDay.Checked = True Then
            chk_6thDay.Enabled = True
            drp_DailyShift6.Enabled = True
        Else
            chk_6thDay.Checked = False
            chk_6thDay.Enabled = False
            drp_DailyShift6.Enabled = False
            chk_7thDay.Checked = False
            chk_7thDay.Enabled = False
            drp_DailyShift7.Enabled = False
        End If
    End Sub

    Private Sub chk_6thDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_6thDay.CheckedChanged
        If chk_6thDay.Checked = True Then
            chk_7thDay.Enabled = True
            drp_DailyShift7.Enabled = True
        Else
            chk_7thDay.Checked = False
            chk_7thDay.Enabled = False
            drp_DailyShift7.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Saturday flag controls both the which-Saturday pattern list and the second day-of-week
    ''' list.
    ''' </summary>
    Private Sub chk_SaturdayWeeklyOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SaturdayWeeklyOff.CheckedChanged
        If chk_SaturdayWeeklyOff.Checked = True Then
            drp_SaturdayWeeklyOff.Enabled = True
            drp_weeklyOff2.Enabled = True
        Else
            drp_SaturdayWeeklyOff.Enabled = False
            drp_weeklyOff2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Sunday flag controls only the first day-of-week list.
    ''' </summary>
    Private Sub chk_SundayweeklyOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SundayweeklyOff.CheckedChanged
        If chk_SundayweeklyOff.Checked = True Then
            drp_weeklyOff1.Enabled = True
        Else
            drp_weeklyOff1.Enabled = False
        End If
    End Sub

#End Region

#Region "Save the record"

    ''' <summary>
    ''' Copies the form into ObjShiftRotationMaster, fills the per-day shifts for the chosen
    ''' rotation type, and then adds or updates the record. The form closes only when every call
    ''' leaves objError.Message empty; otherwise it stays open and shows the message, so the user
    ''' can change the form and save again.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        ' This local shadows the field of the same name, so messages left by the load methods
        ' never reach the checks made during the save.
        Dim objError As New ErrorObj

        ObjShiftRotationMaster.ShiftRotationMasterName = txt_ShiftRotationName.Text
        ' Stores one of exactly three type strings. LoadDetails compares against "Monthly" and
        ' "Weekly" and treats any other value as Daily.
        If rbtn_Weekly.Checked = True Then
            ObjShiftRotationMaster.ShiftRotationMasterType = "Weekly"
        ElseIf rbtn_Monthly.Checked = True Then
            ObjShiftRotationMaster.ShiftRotationMasterType = "Monthly"
        Else
            ObjShiftRotationMaster.ShiftRotationMasterType = "Daily"
        End If

        ObjShiftRotationMaster.WhichSaturDay = drp_SaturdayWeeklyOff.SelectedItem
        ' In VB, CInt of a Boolean gives -1 for True and 0 for False, so these flags are stored as
        ' -1 or 0.
        ObjShiftRotationMaster.SaturdayWeeklyOff = CInt(chk_SaturdayWeeklyOff.Checked)
        ObjShiftRotationMaster.SundayWeeklyOff = CInt(chk_SundayweeklyOff.Checked)
        ' Dates are stored as "yyyy-MM-dd" text, so the time part of each picker is not kept.
        ObjShiftRotationMaster.BeginDay = dtp_BeginDay.Value.ToString("yyyy-MM-dd")
        ObjShiftRotationMaster.EndDay = dtp_EndDay.Value.ToString("yyyy-MM-dd")
        ' Both the selected value and the display text of each day-of-week list are stored,
        ' whether or not its Saturday or Sunday flag is checked.
        ObjShiftRotationMaster.WeeklyOff1 = drp_weeklyOff1.SelectedValue
        ObjShiftRotationMaster.WeeklyOff2 = drp_weeklyOff2.SelectedValue
        ObjShiftRotationMaster.WhichDayWeeklyOff1 = drp_weeklyOff1.Text
        ObjShiftRotationMaster.WhichDayWeeklyOff2 = drp_weeklyOff2.Text


        ObjShiftRotationMaster.SundayWeeklyOff = CInt(chk_SundayweeklyOff.Checked)

        ' This block sets the final WhichSaturDay value: the picked pattern text when the Saturday
        ' flag is on, and an empty string otherwise. It replaces the value copied earlier.
        If chk_SaturdayWeeklyOff.Checked = True Then
            ObjShiftRotationMaster.WhichSaturDay = drp_SaturdayWeeklyOff.SelectedItem
        Else
            ObjShiftRotationMaster.WhichSaturDay = ""
        End If

        ' Daily and weekly rotations set only days 1 to 7, so the default steps label days 8 to 31
        ' and set their shift ids to 0. Monthly sets all 31 shift ids from the grid, so
        ' ProcessDefaultValuesForShift is not called on that path; it would reset days 8 to 31 to
        ' 0.
        If rbtn_Daily.Checked = True Then
            ProcessDailyRotationShifts()
            ProcessDefaultValuesForDay()
            ProcessDefaultValuesForShift()
        ElseIf rbtn_Weekly.Checked = True Then
            ProcessWeeklyRotationShift()
            ProcessDefaultValuesForDay()
            ProcessDefaultValuesForShift()
        Else
            ProcessMonthlyRotationShift()
            ProcessDefaultValuesForDay()

        End If

        ' An id of 0 means the record has not been stored yet, so it is added; any other id is
        ' updated.
        If ObjShiftRotationMaster.ShiftRotationMasterId = 0 Then
            ShiftRotationMasterManagement.AddShiftRotation(ObjShiftRotationMaster, objError)
            ' If the add reports an error, nothing after it runs and IsDirty keeps its old value.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' IsDirty is set before the shifts call, so it stays True even if that call then
                ' reports an error.
                Me.IsDirty = True
                ShiftRotationMasterManagement.AddUpdateShiftRotationMasterShifts(ObjShiftRotationMaster, objError)
                ' Read after the add and shifts calls, so it records whatever id the object
                ' carries at that point.
                Main.LastAddedId = ObjShiftRotationMaster.ShiftRotationMasterId
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    MessageBox.Show("Shift Rotation Master Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If

        Else
            ' The update path runs three calls in order: the master row, its per-day shifts, and
            ' then the employee rosters for the saved rotation. A message from any of them keeps
            ' the form open.
            ShiftRotationMasterManagement.UpdateShiftRotation(ObjShiftRotationMaster, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Me.IsDirty = True
                ' objError is shared by the shift call and the roster call. The single check below
                ' covers both, and the roster update runs only if the shift call set no message.
                ShiftRotationMasterManagement.AddUpdateShiftRotationMasterShifts(ObjShiftRotationMaster, objError)
                Main.LastAddedId = ObjShiftRotationMaster.ShiftRotationMasterId
                If ObjShiftRotationMaster.ShiftRotationMasterId <> 0 AndAlso objError.Message = "" Then

                    ShiftRotationMasterManagement.UpdateEmployeeShiftFromRosters(ObjShiftRotationMaster, objError)

                End If
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    MessageBox.Show("Shift Rotation Master updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        End If

    End Sub
#End Region

#Region "Processes data before save"
    ''' <summary>
    ''' Reads the seven daily checkboxes in order. A checked day stores its combo's shift id and the
    ''' Day label "n". An unchecked day stores 0 and an empty label, which is how LoadDetails later
    ''' tells which days to re-check. For example, days 1 and 2 checked with shifts 4 and 7 give
    ''' Shiftidlist "4,7,0,0,0,0,0,".
    ''' </summary>
    Private Sub ProcessDailyRotationShifts()
        ' The list is built by appending, and the same object is reused when a failed save is
        ' retried, so it is reset first.
        ObjShiftRotationMaster.Shiftidlist = ""
        If chk_1stDay.Checked = True Then
            ObjShiftRotationMaster.ShiftId1 = drp_DailyShift1.SelectedValue
            ObjShiftRotationMaster.Day1 = "1"
        Else
            ObjShiftRotationMaster.ShiftId1 = 0
            ObjShiftRotationMaster.Day1 = ""
        End If
        ' Appended whether or not the day is checked, so the list always holds seven
        ' comma-terminated entries.
        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ObjShiftRotationMaster.ShiftId1 & ","

        If chk_2ndDay.Checked = True Then
            ObjShiftRotationMaster.ShiftId2 = drp_DailyShift2.SelectedValue
            ObjShiftRotationMaster.Day2 = "2"
        Else
            ObjShiftRotationMaster.ShiftId2 = 0
            ObjShiftRotationMaster.Day2 = ""
        End If
        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ObjShiftRotationMaster.ShiftId2 & ","

        If chk_3rdDay.Checked = True Then
            ObjShiftRotationMaster.ShiftId3 = drp_DailyShift3.SelectedValue
            ObjShiftRotationMaster.Day3 = "3"
        Else
            ObjShiftRotationMaster.ShiftId3 = 0
            ObjShiftRotationMaster.Day3 = ""
        End If
        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ObjShiftRotationMaster.ShiftId3 & ","
        If chk_4thDay.Checked = True Then
            ObjShiftRotationMaster.ShiftId4 = drp_DailyShift4.SelectedValue
            ObjShiftRotationMaster.Day4 = "4"
        Else
            ObjShiftRotationMaster.ShiftId4 = 0
            ObjShiftRotationMaster.Day4 = ""
        End If
        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ObjShiftRotationMaster.ShiftId4 & ","
        If chk_5thDay.Checked = True Then
            ObjShiftRotationMaster.ShiftId5 = drp_DailyShift5.SelectedValue
            ObjShiftRotationMaster.Day5 = "5"
        Else
            ObjShiftRotationMaster.ShiftId5 = 0
            ObjShiftRotationMaster.Day5 = ""
        End If
        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ObjShiftRotationMaster.ShiftId5 & ","
        If chk_6thDay.Checked = True Then
            ObjShiftRotationMaster.ShiftId6 = drp_DailyShift6.SelectedValue
            ObjShiftRotationMaster.Day6 = "6"
        Else
            ObjShiftRotationMaster.ShiftId6 = 0
            ObjShiftRotationMaster.Day6 = ""
        End If
        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ObjShiftRotationMaster.ShiftId6 & ","
        If chk_7thDay.Checked = True Then
            ObjShiftRotationMaster.ShiftId7 = drp_DailyShift7.SelectedValue
            ObjShiftRotationMaster.Day7 = "7"
        Else
            ObjShiftRotationMaster.ShiftId7 = 0
            ObjShiftRotationMaster.Day7 = ""
        End If
        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ObjShiftRotationMaster.ShiftId7 & ","
    End Sub

    ''' <summary>
    ''' All seven weekly combos are always stored, so days 1 to 7 always get both labels and ids.
    ''' The list is built in one expression in the same comma-terminated form, for example
    ''' "2,2,2,2,2,3,3,".
    ''' </summary>
    Private Sub ProcessWeeklyRotationShift()
        ObjShiftRotationMaster.Shiftidlist = ""
        ObjShiftRotationMaster.ShiftId1 = drp_WeeklyShift1.SelectedValue
        ObjShiftRotationMaster.Day1 = "1"
        ObjShiftRotationMaster.ShiftId2 = drp_WeeklyShift2.SelectedValue
        ObjShiftRotationMaster.Day2 = "2"
        ObjShiftRotationMaster.ShiftId3 = drp_WeeklyShift3.SelectedValue
        ObjShiftRotationMaster.Day3 = "3"
        ObjShiftRotationMaster.ShiftId4 = drp_WeeklyShift4.SelectedValue
        ObjShiftRotationMaster.Day4 = "4"
        ObjShiftRotationMaster.ShiftId5 = drp_WeeklyShift5.SelectedValue
        ObjShiftRotationMaster.Day5 = "5"
        ObjShiftRotationMaster.ShiftId6 = drp_WeeklyShift6.SelectedValue
        ObjShiftRotationMaster.Day6 = "6"
        ObjShiftRotationMaster.ShiftId7 = drp_WeeklyShift7.SelectedValue
        ObjShiftRotationMaster.Day7 = "7"

        ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.ShiftId1 & "," & ObjShiftRotationMaster.ShiftId2 & "," & ObjShiftRotationMaster.ShiftId3 & "," & ObjShiftRotationMaster.ShiftId4 & "," & ObjShiftRotationMaster.ShiftId5 & "," & ObjShiftRotationMaster.ShiftId6 & "," & ObjShiftRotationMaster.ShiftId7 & ","

    End Sub

    ''' <summary>
    ''' Walks the grid row by row, left to right, so a cell's position, not its text, decides its
    ''' day: day = Row * 7 + Col + 1. For example, row 2, column 3 gives 2*7+3+1 = 18, stored in
    ''' ShiftId18 and Day18. Each cell's shift name is looked up in ArrShiftList, and its id, or 0,
    ''' is stored and appended, giving 31 list entries.
    ''' </summary>
    Private Sub ProcessMonthlyRotationShift()
        ObjShiftRotationMaster.Shiftidlist = ""
        Dim Row As Integer = 0
        Dim Col As Integer = 0
        ' Count is the day number of the current cell. Reaching 31 ends the walk before the four
        ' unnumbered cells at the end of the last row.
        Dim Count As Integer = 1
        Dim ShiftId As Integer = 0
        Dim ShiftName As String = ""
        Dim i As Integer
        While Row < DG_Day.RowCount
            Col = 0
            While Col < DG_Day.ColumnCount

                ' Every cell visited here holds text written by PopulateGrid, because the walk
                ' stops at day 31.
                Dim chkstr As String = DG_Day.Rows(Row).Cells(Col).Value.ToString
                ' The text after the first "-" must equal a shift name in ArrShiftList; a name may
                ' hold a "-" itself.
                If (chkstr.Split("-").Length > 1) Then
                    ' For example, "5-Night" gives ShiftName "Night", while a cell with no "-"
                    ' stores 0 for that day.
                    ShiftName = chkstr.Substring(chkstr.IndexOf("-") + 1)
                    ShiftId = 0
                    ' The loop has no early exit, so with repeated names the last match wins; a
                    ' name not in the list leaves ShiftId at 0.
                    For i = 0 To ArrShiftList.Count - 1
                        If ShiftName = CType(ArrShiftList(i), RecordList).Name Then
                            ShiftId = CType(ArrShiftList(i), RecordList).Id
                        End If
                    Next
                Else
                    ShiftId = 0
                End If

                ' Rows 0 to 3 each cover seven days. The Else branch takes row 4, where only
                ' columns 0 to 2 (days 29 to 31) map to fields.
                If Row = 0 Then
                    If Col = 0 Then
                        ObjShiftRotationMaster.ShiftId1 = ShiftId
                        ObjShiftRotationMaster.Day1 = "1"
                    ElseIf Col = 1 Then
                        ObjShiftRotationMaster.ShiftId2 = ShiftId
                        ObjShiftRotationMaster.Day2 = "2"
                    ElseIf Col = 2 Then
                        ObjShiftRotationMaster.ShiftId3 = ShiftId
                        ObjShiftRotationMaster.Day3 = "3"
                    ElseIf Col = 3 Then
                        ObjShiftRotationMaster.ShiftId4 = ShiftId
                        ObjShiftRotationMaster.Day4 = "4"
                    ElseIf Col = 4 Then
                        ObjShiftRotationMaster.ShiftId5 = ShiftId
                        ObjShiftRotationMaster.Day5 = "5"
                    ElseIf Col = 5 Then
                        ObjShiftRotationMaster.ShiftId6 = ShiftId
                        ObjShiftRotationMaster.Day6 = "6"
                    ElseIf Col = 6 Then
                        ObjShiftRotationMaster.ShiftId7 = ShiftId
                        ObjShiftRotationMaster.Day7 = "7"
                    End If
                ElseIf Row = 1 Then
                    If Col = 0 Then
                        ObjShiftRotationMaster.ShiftId8 = ShiftId
                        ObjShiftRotationMaster.Day8 = "8"
                    ElseIf Col = 1 Then
                        ObjShiftRotationMaster.ShiftId9 = ShiftId
                        ObjShiftRotationMaster.Day9 = "9"
                    ElseIf Col = 2 Then
                        ObjShiftRotationMaster.ShiftId10 = ShiftId
                        ObjShiftRotationMaster.Day10 = "10"
                    ElseIf Col = 3 Then
                        ObjShiftRotationMaster.ShiftId11 = ShiftId
                        ObjShiftRotationMaster.Day11 = "11"
                    ElseIf Col = 4 Then
                        ObjShiftRotationMaster.ShiftId12 = ShiftId
                        ObjShiftRotationMaster.Day12 = "12"
                    ElseIf Col = 5 Then
                        ObjShiftRotationMaster.ShiftId13 = ShiftId
                        ObjShiftRotationMaster.Day13 = "13"
                    ElseIf Col = 6 Then
                        ObjShiftRotationMaster.ShiftId14 = ShiftId
                        ObjShiftRotationMaster.Day14 = "14"
                    End If
                ElseIf Row = 2 Then
                    If Col = 0 Then
                        ObjShiftRotationMaster.ShiftId15 = ShiftId
                        ObjShiftRotationMaster.Day15 = "15"
                    ElseIf Col = 1 Then
                        ObjShiftRotationMaster.ShiftId16 = ShiftId
                        ObjShiftRotationMaster.Day16 = "16"
                    ElseIf Col = 2 Then
                        ObjShiftRotationMaster.ShiftId17 = ShiftId
                        ObjShiftRotationMaster.Day17 = "17"
                    ElseIf Col = 3 Then
                        ObjShiftRotationMaster.ShiftId18 = ShiftId
                        ObjShiftRotationMaster.Day18 = "18"
                    ElseIf Col = 4 Then
                        ObjShiftRotationMaster.ShiftId19 = ShiftId
                        ObjShiftRotationMaster.Day19 = "19"
                    ElseIf Col = 5 Then
                        ObjShiftRotationMaster.ShiftId20 = ShiftId
                        ObjShiftRotationMaster.Day20 = "20"
                    ElseIf Col = 6 Then
                        ObjShiftRotationMaster.ShiftId21 = ShiftId
                        ObjShiftRotationMaster.Day21 = "21"
                    End If
                ElseIf Row = 3 Then
                    If Col = 0 Then
                        ObjShiftRotationMaster.ShiftId22 = ShiftId
                        ObjShiftRotationMaster.Day22 = "22"
                    ElseIf Col = 1 Then
                        ObjShiftRotationMaster.ShiftId23 = ShiftId
                        ObjShiftRotationMaster.Day23 = "23"
                    ElseIf Col = 2 Then
                        ObjShiftRotationMaster.ShiftId24 = ShiftId
                        ObjShiftRotationMaster.Day24 = "24"
                    ElseIf Col = 3 Then
                        ObjShiftRotationMaster.ShiftId25 = ShiftId
                        ObjShiftRotationMaster.Day25 = "25"
                    ElseIf Col = 4 Then
                        ObjShiftRotationMaster.ShiftId26 = ShiftId
                        ObjShiftRotationMaster.Day26 = "26"
                    ElseIf Col = 5 Then
                        ObjShiftRotationMaster.ShiftId27 = ShiftId
                        ObjShiftRotationMaster.Day27 = "27"
                    ElseIf Col = 6 Then
                        ObjShiftRotationMaster.ShiftId28 = ShiftId
                        ObjShiftRotationMaster.Day28 = "28"
                    End If
                Else
                    If Col = 0 Then
                        ObjShiftRotationMaster.ShiftId29 = ShiftId
                        ObjShiftRotationMaster.Day29 = "29"
                    ElseIf Col = 1 Then
                        ObjShiftRotationMaster.ShiftId30 = ShiftId
                        ObjShiftRotationMaster.Day30 = "30"
                    ElseIf Col = 2 Then
                        ObjShiftRotationMaster.ShiftId31 = ShiftId
                        ObjShiftRotationMaster.Day31 = "31"
                    End If
                End If
                ' Appended for every visited cell, including cells without a shift, so each
                ' position in the list matches its day number.
                ObjShiftRotationMaster.Shiftidlist = ObjShiftRotationMaster.Shiftidlist & ShiftId & ","
                ' The check comes after the append, so day 31 is still written before the walk
                ' ends.
                If Count = 31 Then
                    Exit Sub
                End If
                Count = Count + 1

                Col = Col + 1
            End While
            Row = Row + 1
        End While
    End Sub

    ''' <summary>
    ''' Labels days 8 to 31 with their own numbers for every rotation type. For monthly, these match
    ''' what ProcessMonthlyRotationShift has already set.
    ''' </summary>
    Private Sub ProcessDefaultValuesForDay()
        ObjShiftRotationMaster.Day8 = "8"
        ObjShiftRotationMaster.Day9 = "9"
        ObjShiftRotationMaster.Day10 = "10"
        ObjShiftRotationMaster.Day11 = "11"
        ObjShiftRotationMaster.Day12 = "12"
        ObjShiftRotationMaster.Day13 = "13"
        ObjShiftRotationMaster.Day14 = "14"
        ObjShiftRotationMaster.Day15 = "15"
        ObjShiftRotationMaster.Day16 = "16"
        ObjShiftRotationMaster.Day17 = "17"
        ObjShiftRotationMaster.Day18 = "18"
        ObjShiftRotationMaster.Day19 = "19"
        ObjShiftRotationMaster.Day20 = "20"
        ObjShiftRotationMaster.Day21 = "21"
        ObjShiftRotationMaster.Day22 = "22"
        ObjShiftRotationMaster.Day23 = "23"
        ObjShiftRotationMaster.Day24 = "24"
        ObjShiftRotationMaster.Day25 = "25"
        ObjShiftRotationMaster.Day26 = "26"
        ObjShiftRotationMaster.Day27 = "27"
        ObjShiftRotationMaster.Day28 = "28"
        ObjShiftRotationMaster.Day29 = "29"
        ObjShiftRotationMaster.Day30 = "30"
        ObjShiftRotationMaster.Day31 = "31"
    End Sub

    ''' <summary>
    ''' Used only for daily and weekly rotations, where days 8 to 31 carry no shift.
    ''' </summary>
    Private Sub ProcessDefaultValuesForShift()
        ObjShiftRotationMaster.ShiftId8 = 0
        ObjShiftRotationMaster.ShiftId9 = 0
        ObjShiftRotationMaster.ShiftId10 = 0
        ObjShiftRotationMaster.ShiftId11 = 0
        ObjShiftRotationMaster.ShiftId12 = 0
        ObjShiftRotationMaster.ShiftId13 = 0
        ObjShiftRotationMaster.ShiftId14 = 0
        ObjShiftRotationMaster.ShiftId15 = 0
        ObjShiftRotationMaster.ShiftId16 = 0
        ObjShiftRotationMaster.ShiftId17 = 0
        ObjShiftRotationMaster.ShiftId18 = 0
        ObjShiftRotationMaster.ShiftId19 = 0
        ObjShiftRotationMaster.ShiftId20 = 0
        ObjShiftRotationMaster.ShiftId21 = 0
        ObjShiftRotationMaster.ShiftId22 = 0
        ObjShiftRotationMaster.ShiftId23 = 0
        ObjShiftRotationMaster.ShiftId24 = 0
        ObjShiftRotationMaster.ShiftId25 = 0
        ObjShiftRotationMaster.ShiftId26 = 0
        ObjShiftRotationMaster.ShiftId27 = 0
        ObjShiftRotationMaster.ShiftId28 = 0
        ObjShiftRotationMaster.ShiftId29 = 0
        ObjShiftRotationMaster.ShiftId30 = 0
        ObjShiftRotationMaster.ShiftId31 = 0
    End Sub
#End Region

#Region "Display Data"

    ''' <summary>
    ''' Sets up the Saturday pattern list from a plain string array, so its SelectedItem is the
    ''' pattern text that btn_Save_Click stores and LoadDetails later selects by equal text. The two
    ''' day-of-week lists are filled by CommonFunctions and given starting values 0 and 6.
    ''' LoadDetails replaces these only when the matching flag is set.
    ''' </summary>
    Private Sub LoadWeekOff()
        Dim weekofflist() As String = {"Every", "Alt(2,4)", "Alt(1,3,5)", "1st", "2nd", "3rd", "4th", "5th"}
        drp_SaturdayWeeklyOff.DataSource = weekofflist

        CommonFunctions.LoadDayofWeekDropDown(drp_weeklyOff1)
        CommonFunctions.LoadDayofWeekDropDown(drp_weeklyOff2)
        drp_weeklyOff1.SelectedValue = 0
        drp_weeklyOff2.SelectedValue = 6
    End Sub

    ''' <summary>
    ''' Sets the grid to 5 rows of 7 columns and writes day numbers 1 to 31 row by row as strings,
    ''' greying each cell and giving it the shared small font. The grid has 35 cells and the loop
    ''' exits as soon as 31 is written, so the last four cells of row 4 get no value. For example,
    ''' row 4, column 2 is 4*7+2+1 = 31, the final cell filled.
    ''' </summary>
    Private Sub PopulateGrid()
        Dim num_Rows = 5 'Defines how many no of rows u need
        Dim num_Cols As Integer
        Dim PopulateVal As Integer
        Dim i As Integer = 0
        Dim j As Integer = 0
        DG_Day.ColumnCount = 7
        num_Cols = 7 'Defines how many no of columns u need
        DG_Day.RowCount = num_Rows
        PopulateVal = 1

        While i < num_Rows
            j = 0
            While j < num_Cols
                ' Each cell gets the bare number, which is the form that SelectShift and
                ' LoadMonthlyRotationGrid expect before they append "-shiftname".
                DG_Day.Rows(i).Cells(j).Value = CStr(PopulateVal)
                DG_Day.Rows(i).Cells(j).Style.BackColor = Color.LightGray
                ' One Font is created on the first call and shared by all the cells.
                If CellFont Is Nothing Then CellFont = New Font(DG_Day.DefaultCellStyle.Font.FontFamily, 7, FontStyle.Regular)
                DG_Day.Rows(i).Cells(j).Style.Font = CellFont
                If PopulateVal = 31 Then
                    Exit Sub
                End If
                PopulateVal = PopulateVal + 1
                j = j + 1
            End While
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' Fills the form-wide ArrShiftList with records of shift type "Shift", which serves all later
    ''' id and name lookups. It runs once, from the Load path.
    ''' </summary>
    Private Sub LoadShiftForChecking()
        objError = New ErrorObj
        Dim ShiftType As String = "Shift"
        ShiftManagement.GetShiftNamesListByShiftType(ShiftType, ArrShiftList, objError)
    End Sub

    ''' <summary>
    ''' Searches ArrShiftList by id and stops at the first match. ShiftName comes back empty when no
    ''' record has that id, such as a day stored as 0, and callers then leave the cell as a bare
    ''' number.
    ''' </summary>
    Private Sub getShiftName(ByVal ShiftId As Integer, ByRef ShiftName As String)
        Dim i As Integer = 0
        ShiftName = ""
        For i = 0 To ArrShiftList.Count - 1
            If ShiftId = CType(ArrShiftList(i), RecordList).Id Then
                ShiftName = CType(ArrShiftList(i), RecordList).Name
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fetches a fresh list for each combo through a local that shadows the field ArrShiftList.
    ''' Combos bound to one shared list on the same form share a position through the binding
    ''' context, so picking a shift in one would move the others. On an error or an empty list, the
    ''' combo is left without a data source.
    ''' </summary>
    Private Sub LoadWeeklyandDailyShift(ByVal objdrp As ComboBox)
        Dim ArrShiftList As New ArrayList
        objError = New ErrorObj
        Dim ShiftType As String = "Shift"
        ShiftManagement.GetShiftNamesListByShiftType(ShiftType, ArrShiftList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If ArrShiftList.Count > 0 Then
                objdrp.DataSource = ArrShiftList
                ' With ValueMember set to "Id", SelectedValue is the shift id, which the Process
                ' methods store and LoadDetails sets back.
                objdrp.ValueMember = "Id"
                objdrp.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored rotation into ObjShiftRotationMaster and copies its values into the
    ''' controls.
    ''' </summary>
    Private Sub LoadDetails()
        objError = New ErrorObj
        ShiftRotationMasterManagement.GetShiftRotationDetailsById(ObjShiftRotationMaster, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' A zero id after the call means no record was read, so the controls keep their
            ' defaults.
            If ObjShiftRotationMaster.ShiftRotationMasterId <> 0 Then
                txt_ShiftRotationName.Text = ObjShiftRotationMaster.ShiftRotationMasterName
                dtp_BeginDay.Value = ObjShiftRotationMaster.BeginDay
                dtp_EndDay.Value = ObjShiftRotationMaster.EndDay
                drp_SaturdayWeeklyOff.SelectedItem = ObjShiftRotationMaster.WhichSaturDay
                ' Setting these checkboxes raises their CheckedChanged handlers, which enable the
                ' matching Saturday and day-of-week lists.
                chk_SundayweeklyOff.Checked = ObjShiftRotationMaster.SundayWeeklyOff
                chk_SaturdayWeeklyOff.Checked = ObjShiftRotationMaster.SaturdayWeeklyOff

                ' Each day-of-week list is changed only when its flag is set; otherwise it keeps
                ' the default from LoadWeekOff.
                If (ObjShiftRotationMaster.SundayWeeklyOff) Then
                    drp_weeklyOff1.SelectedValue = CInt(ObjShiftRotationMaster.WeeklyOff1)
                End If
                If (ObjShiftRotationMaster.SaturdayWeeklyOff) Then
                    drp_weeklyOff2.SelectedValue = CInt(ObjShiftRotationMaster.WeeklyOff2)
                End If

                If ObjShiftRotationMaster.ShiftRotationMasterType = "Monthly" Then
                    ' Checking Monthly can run PopulateGrid through its handler and reset the
                    ' cells to bare numbers, so the grid is filled with names only after this
                    ' line.
                    rbtn_Monthly.Checked = True
                    LoadMonthlyRotationGrid(ObjShiftRotationMaster)
                ElseIf ObjShiftRotationMaster.ShiftRotationMasterType = "Weekly" Then
                    rbtn_Weekly.Checked = True
                    ' Each SelectedValue is matched against the Id values bound in
                    ' LoadWeeklyandDailyShift. All seven are set, whatever the stored Day labels
                    ' say.
                    drp_WeeklyShift1.SelectedValue = ObjShiftRotationMaster.ShiftId1
                    drp_WeeklyShift2.SelectedValue = ObjShiftRotationMaster.ShiftId2
                    drp_WeeklyShift3.SelectedValue = ObjShiftRotationMaster.ShiftId3
                    drp_WeeklyShift4.SelectedValue = ObjShiftRotationMaster.ShiftId4
                    drp_WeeklyShift5.SelectedValue = ObjShiftRotationMaster.ShiftId5
                    drp_WeeklyShift6.SelectedValue = ObjShiftRotationMaster.ShiftId6
                    drp_WeeklyShift7.SelectedValue = ObjShiftRotationMaster.ShiftId7
                Else
                    ' Days are restored in order from 1 to 7, because checking day n is what
                    ' enables day n+1 through the chk_ handlers.
                    rbtn_Daily.Checked = True
                    If ObjShiftRotationMaster.Day1 = "1" Then
                        drp_DailyShift1.SelectedValue = ObjShiftRotationMaster.ShiftId1
                        chk_1stDay.Checked = True
                    End If
                    If ObjShiftRotationMaster.Day2 = "2" Then
                        drp_DailyShift2.SelectedValue = ObjShiftRotationMaster.ShiftId2
                        chk_2ndDay.Checked = True
                    End If
                    If ObjShiftRotationMaster.Day3 = "3" Then
                        drp_DailyShift3.SelectedValue = ObjShiftRotationMaster.ShiftId3
                        chk_3rdDay.Checked = True
                    End If
                    If ObjShiftRotationMaster.Day4 = "4" Then
                        drp_DailyShift4.SelectedValue = ObjShiftRotationMaster.ShiftId4
                        chk_4thDay.Checked = True
                    End If
                    If ObjShiftRotationMaster.Day5 = "5" Then
                        drp_DailyShift5.SelectedValue = ObjShiftRotationMaster.ShiftId5
                        chk_5thDay.Checked = True
                    End If
                    If ObjShiftRotationMaster.Day6 = "6" Then
                        drp_DailyShift6.SelectedValue = ObjShiftRotationMaster.ShiftId6
                        chk_6thDay.Checked = True
                    End If
                    If ObjShiftRotationMaster.Day7 = "7" Then
                        drp_DailyShift7.SelectedValue = ObjShiftRotationMaster.ShiftId7
                        chk_7thDay.Checked = True
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Does the reverse of ProcessMonthlyRotationShift. For the cell at row Row, column Col, it
    ''' looks up the name for ShiftId(Row * 7 + Col + 1) and appends "-name" to the day number; for
    ''' example, row 1, column 4 shows ShiftId12 as "12-Night". Days without a matching shift keep
    ''' the bare number. The parameter shadows the field, and LoadDetails passes the field itself.
    ''' </summary>
    Private Sub LoadMonthlyRotationGrid(ByVal ObjShiftRotationMaster As ShiftRotationMaster)

        Dim Row As Integer = 0
        Dim Col As Integer = 0
        ' As in the save walk, Count is the current day number, and the walk stops after day 31,
        ' before the unnumbered cells.
        Dim Count As Integer = 1
        Dim ShiftId As Integer = 0
        Dim ShiftName As String = ""
        While Row < DG_Day.RowCount
            Col = 0
            While Col < DG_Day.ColumnCount
                If Row = 0 Then
                    If Col = 0 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId1, ShiftName)
                        If ShiftName <> "" Then
                            ' The name is appended to the existing text, so the cell must hold
                            ' only its day number from PopulateGrid. Running this again without
                            ' repopulating the grid would add a second name.
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 1 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId2, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 2 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId3, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 3 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId4, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 4 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId5, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 5 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId6, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 6 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId7, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    End If
                ElseIf Row = 1 Then
                    If Col = 0 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId8, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 1 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId9, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 2 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId10, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 3 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId11, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 4 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId12, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 5 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId13, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 6 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId14, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    End If
                ElseIf Row = 2 Then
                    If Col = 0 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId15, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 1 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId16, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 2 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId17, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 3 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId18, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 4 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId19, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 5 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId20, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 6 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId21, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    End If
                ElseIf Row = 3 Then
                    If Col = 0 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId22, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 1 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId23, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 2 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId24, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 3 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId25, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 4 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId26, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 5 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId27, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 6 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId28, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    End If
                Else
                    If Col = 0 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId29, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 1 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId30, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    ElseIf Col = 2 Then
                        getShiftName(ObjShiftRotationMaster.ShiftId31, ShiftName)
                        If ShiftName <> "" Then
                            DG_Day.Rows(Row).Cells(Col).Value = DG_Day.Rows(Row).Cells(Col).Value + "-" + ShiftName
                        End If
                    End If
                End If
                ' Day 31 is handled before this check, and the exit keeps the walk away from the
                ' four cells that PopulateGrid never filled.
                If Count = 31 Then
                    Exit Sub
                End If
                Count = Count + 1

                Col = Col + 1
            End While
            Row = Row + 1
        End While
    End Sub
#End Region

End Class
