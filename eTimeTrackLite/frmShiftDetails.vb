' A Windows Forms dialog that creates or edits a single shift record held in ObjShift. The caller
' sets ObjShift before the form loads: a nonzero ShiftId means edit, so Load pulls the stored
' record into the controls through LoadDetails. The Add/Update button copies the controls back
' into the same object, validates flexible shifts, and passes it to ShiftManagement to add or
' update. The checkbox handlers enable or disable their dependent inputs, and the flexible-shift
' checkbox clears and locks most options.
Imports eTimeTrackLiteLibrary

Public Class frmShiftDetails
    ''' <summary>
    ''' This object is shared by load and save, so the ShiftId that Load checks must be set before
    ''' the form is shown.
    ''' </summary>
    Public ObjShift As New Data.Master.Shift
    ''' <summary>
    ''' Set to True only after a successful add or update, so the caller can tell whether anything
    ''' was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private Sub frmShiftDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'To Set the Default Value of the Partial Day
        Utilities.CommonFunctions.LoadDayofWeekDropDown(drp_Partialday)
        ' The default of 6 is set before LoadDetails, which replaces it only when the stored
        ' record has a partial day.
        drp_Partialday.SelectedValue = 6

        ' A ShiftId of zero means a new shift and leaves the button as Add. Any other value
        ' switches to update mode and loads the stored values.
        If ObjShift.ShiftId <> 0 Then
            btn_Add.Text = "Update"
            LoadDetails()
            ' A shift whose stored full name is exactly "General" keeps its full and short names
            ' locked, so only its times and options can be edited.
            If txt_ShiftFullName.Text = "General" Then
                txt_ShiftFullName.Enabled = False
                txt_ShiftShortName.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies every control into ObjShift, validates only when the shift is flexible, then adds or
    ''' updates depending on ShiftId.
    ''' </summary>
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objErr As New Data.Common.ErrorObj
        ObjShift.ShiftFullName = Trim(txt_ShiftFullName.Text)
        ObjShift.ShiftShortName = Trim(txt_ShiftShortName.Text)
        ' The shift times are stored as the raw masked text. Only the flexible branch below parses
        ' them.
        ObjShift.ShiftBeginTime = msktxt_BeginTime.Text
        ObjShift.ShiftEndTime = msktxt_EndTime.Text
        ObjShift.Break1BeginTime = msktxt_Break1BeginTime.Text
        ObjShift.Break2BeginTime = msktxt_Break2BeginTime.Text
        ObjShift.Break1EndTime = msktxt_Break1EndTime.Text
        ObjShift.Break2EndTime = msktxt_Break2EndTime.Text
        ObjShift.Break1 = chk_Break1.Checked
        ObjShift.Break2 = chk_Break2.Checked
        ObjShift.ShiftType = "Shift"


        ' For a non-flexible shift, this form runs no time checks before calling ShiftManagement.
        If chk_FlexyShift.Checked Then

            Try
            ' CDate throws on text that is not a valid time, and the Catch reports that as a range
            ' problem. A begin time later than the end time is rejected, so 22:00 to 06:00 cannot
            ' be a flexible shift.
            If (CDate(ObjShift.ShiftBeginTime) > CDate(ObjShift.ShiftEndTime)) Then
                MessageBox.Show("Begin time cannot be greater than end time. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Catch ex As Exception
                MessageBox.Show("Begin and end time should be between 00:00 To 23:59. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End Try

            ' Example: a begin time of 08:00 and an end time of 17:30 give 570 minutes, which
            ' passes the check below.
            Dim intDiff As Integer = DateDiff(DateInterval.Minute, CDate(ObjShift.ShiftBeginTime), CDate(ObjShift.ShiftEndTime))

            If intDiff >= 1440 Then
                MessageBox.Show("Begin and End Time difference should be within 24hr. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The flexible flag is stored as 1 or 0, and LoadDetails reads any nonzero value as
            ' checked.
            ObjShift.FlexibleShift = 1
        Else

            ObjShift.FlexibleShift = 0

        End If

        ' Each " :" sequence is removed from a break time's text before it is stored. Text without
        ' it keeps the value assigned above. The shift begin and end times do not get this
        ' treatment.
        If CStr(msktxt_Break1BeginTime.Text).Contains(" :") Then
            ObjShift.Break1BeginTime = msktxt_Break1BeginTime.Text.Replace(" :", "")
        End If
        If CStr(msktxt_Break2BeginTime.Text).Contains(" :") Then
            ObjShift.Break2BeginTime = msktxt_Break2BeginTime.Text.Replace(" :", "")
        End If
        If CStr(msktxt_Break1EndTime.Text).Contains(" :") Then
            ObjShift.Break1EndTime = msktxt_Break1EndTime.Text.Replace(" :", "")

        End If
        If CStr(msktxt_Break2EndTime.Text).Contains(" :") Then
            ObjShift.Break2EndTime = msktxt_Break2EndTime.Text.Replace(" :", "")
        End If
        ' An unchecked duration is stored as 0, and LoadDetails treats 0 as unchecked, so the
        ' value round-trips as the on/off state.
        If chk_PunchBeginDuartion.Checked Then
            ObjShift.PunchBeginDuration = txt_punchbeginDuration.Text
        Else
            ObjShift.PunchBeginDuration = 0
        End If
        If chk_PunchEndDuartion.Checked Then
            ObjShift.punchEndDuration = txt_punchEndDuration.Text
        Else
            ObjShift.punchEndDuration = 0
        End If
        ' When grace time is off, an empty string is stored instead of the text box value.
        ObjShift.IsGraceTimeApplicable = chk_GraceTime.Checked
        If ObjShift.IsGraceTimeApplicable Then
            ObjShift.GraceTime = txt_gracetime.Text
        Else
            ObjShift.GraceTime = ""
        End If
        ' When partial day is off, all three partial-day fields are stored as empty strings.
        ' LoadDetails converts PartialDay with CInt only when the flag is set.
        ObjShift.IsPartialDayApplicable = chk_IsPartialDay.Checked
        If ObjShift.IsPartialDayApplicable Then
            ObjShift.PartialDay = drp_Partialday.SelectedValue
            ObjShift.PartialDayBeginTime = txt_partialDayBeginTime.Text.Replace(" :", "")
            ObjShift.PartialDayEndTime = txt_partialDayEndTime.Text.Replace(" :", "")
        Else
            ObjShift.PartialDay = ""
            ObjShift.PartialDayBeginTime = ""
            ObjShift.PartialDayEndTime = ""
        End If

        ' A failure shows up as a non-empty objErr.Message. On failure the form stays open with
        ' its inputs, so the user can correct them and press the button again.
        If ObjShift.ShiftId = 0 Then
            Manage.ShiftManagement.AddShift(ObjShift, objErr)
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else
            Manage.ShiftManagement.UpdateShift(ObjShift, objErr)
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' This runs whether or not the save succeeded, and it reads ShiftId after the manage call
        ' returns.
        Main.LastAddedId = ObjShift.ShiftId
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unchecking Break1 also unchecks Break2, whose own handler then disables the Break2 time
    ''' fields, so Break2 can never be on without Break1.
    ''' </summary>
    Private Sub chk_Break1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Break1.CheckedChanged
        If chk_Break1.Checked Then
            msktxt_Break1BeginTime.Enabled = True
            msktxt_Break1EndTime.Enabled = True

        Else
            msktxt_Break1BeginTime.Enabled = False
            msktxt_Break1EndTime.Enabled = False
            chk_Break2.Checked = False

        End If
    End Sub

    Private Sub chk_Break2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Break2.CheckedChanged
        ' Checking Break2 alone shows the message and reverts it. The revert raises CheckedChanged
        ' again, but Break2 is then unchecked, so the message does not repeat.
        If chk_Break1.Checked And chk_Break2.Checked Then
            chk_Break2.Checked = True
            msktxt_Break2BeginTime.Enabled = True
            msktxt_Break2EndTime.Enabled = True
        Else
            If chk_Break2.Checked Then
                MessageBox.Show("Break2 is  Possible if Break1 is there.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            chk_Break2.Checked = False
            msktxt_Break2BeginTime.Enabled = False
            msktxt_Break2EndTime.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fills ObjShift in place by its ShiftId. On error it disables the save button and returns
    ''' before any control is filled, so an incomplete record cannot be written back.
    ''' </summary>
    Private Sub LoadDetails()
        Dim objerr As New Data.Common.ErrorObj
        Manage.ShiftManagement.GetShiftDetailsById(ObjShift, objerr)
        If objerr.Message <> "" Then
            MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Add.Enabled = False
            Exit Sub
        End If
        txt_ShiftFullName.Text = ObjShift.ShiftFullName
        txt_ShiftShortName.Text = ObjShift.ShiftShortName
        msktxt_BeginTime.Text = ObjShift.ShiftBeginTime
        msktxt_EndTime.Text = ObjShift.ShiftEndTime
        ' Break1 must be set before Break2. Otherwise the Break2 handler would reject a stored
        ' Break2 with a message and uncheck it.
        chk_Break1.Checked = ObjShift.Break1
        chk_Break2.Checked = ObjShift.Break2
        msktxt_Break1BeginTime.Text = ObjShift.Break1BeginTime
        msktxt_Break2BeginTime.Text = ObjShift.Break2BeginTime
        msktxt_Break1EndTime.Text = ObjShift.Break1EndTime
        msktxt_Break2EndTime.Text = ObjShift.Break2EndTime
        ' A zero duration is the stored "off" state, so the text box is left empty and disabled.
        If ObjShift.PunchBeginDuration = 0 Then
            chk_PunchBeginDuartion.Checked = False
            txt_punchbeginDuration.Enabled = False
        Else
            chk_PunchBeginDuartion.Checked = True
            txt_punchbeginDuration.Enabled = True
            txt_punchbeginDuration.Text = ObjShift.PunchBeginDuration
        End If
        If ObjShift.punchEndDuration = 0 Then
            chk_PunchEndDuartion.Checked = False
            txt_punchEndDuration.Enabled = False
        Else
            chk_PunchEndDuartion.Checked = True
            txt_punchEndDuration.Enabled = True
            txt_punchEndDuration.Text = ObjShift.punchEndDuration
        End If

        chk_GraceTime.Checked = ObjShift.IsGraceTimeApplicable
        If ObjShift.IsGraceTimeApplicable Then
            txt_gracetime.Text = ObjShift.GraceTime
        End If
        chk_IsPartialDay.Checked = ObjShift.IsPartialDayApplicable
        If ObjShift.IsPartialDayApplicable Then
            ' PartialDay is stored as text, and CInt turns it back into the numeric value the
            ' dropdown selects by.
            drp_Partialday.SelectedValue = CInt(ObjShift.PartialDay)
            txt_partialDayBeginTime.Text = ObjShift.PartialDayBeginTime
            txt_partialDayEndTime.Text = ObjShift.PartialDayEndTime
        End If
        ' This is set last on purpose. Checking it raises the flexible handler, which clears and
        ' unchecks the breaks, punch durations, grace time and partial day that were just loaded.
        If ObjShift.FlexibleShift = 0 Then
            chk_FlexyShift.Checked = False
        Else
            chk_FlexyShift.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Only enables or disables the text box. Its value is kept, and saving ignores it while the
    ''' box is unchecked.
    ''' </summary>
    Private Sub chk_PunchBeginDuartion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PunchBeginDuartion.CheckedChanged
        If chk_PunchBeginDuartion.Checked Then
            txt_punchbeginDuration.Enabled = True
        Else
            txt_punchbeginDuration.Enabled = False
        End If
    End Sub

    Private Sub chk_PunchEndDuartion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PunchEndDuartion.CheckedChanged
        If chk_PunchEndDuartion.Checked Then
            txt_punchEndDuration.Enabled = True
        Else
            txt_punchEndDuration.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saving stores an empty grace time while this is unchecked, whatever the text box holds.
    ''' </summary>
    Private Sub chk_GraceTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_GraceTime.CheckedChanged
        If chk_GraceTime.Checked Then

            txt_gracetime.Enabled = True
        Else
            txt_gracetime.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the partial-day inputs together, matching the single flag that decides whether they
    ''' are saved.
    ''' </summary>
    Private Sub chk_IsPartialDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsPartialDay.CheckedChanged
        If chk_IsPartialDay.Checked Then

            txt_partialDayBeginTime.Enabled = True
            txt_partialDayEndTime.Enabled = True
            drp_Partialday.Enabled = True
        Else
            txt_partialDayBeginTime.Enabled = False
            txt_partialDayEndTime.Enabled = False
            drp_Partialday.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' A flexible shift drops breaks, punch durations, grace time and partial day. They are
    ''' disabled and cleared here, and unchecking does not restore the cleared values.
    ''' </summary>
    Private Sub chk_FlexyShift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FlexyShift.CheckedChanged
        If chk_FlexyShift.Checked Then
            chk_IsPartialDay.Enabled = False
            txt_partialDayBeginTime.Enabled = False
            txt_partialDayEndTime.Enabled = False
            chk_GraceTime.Enabled = False
            txt_gracetime.Enabled = False
            chk_PunchEndDuartion.Enabled = False
            txt_punchEndDuration.Enabled = False
            chk_PunchBeginDuartion.Enabled = False
            txt_punchbeginDuration.Enabled = False
            chk_Break1.Enabled = False
            chk_Break2.Enabled = False

            ' Clearing these checkboxes raises their own handlers. Unchecking Break1 cascades to
            ' Break2 before Break2 is unchecked directly.
            chk_IsPartialDay.Checked = False
            txt_partialDayBeginTime.Text = ""
            txt_partialDayEndTime.Text = ""
            chk_GraceTime.Checked = False
            txt_gracetime.Text = ""
            chk_PunchEndDuartion.Checked = False
            txt_punchEndDuration.Text = ""
            chk_PunchBeginDuartion.Checked = False
            txt_punchbeginDuration.Text = ""
            chk_Break1.Checked = False
            chk_Break2.Checked = False
        Else
            ' Unchecking re-enables every dependent text box even though its checkbox stays
            ' unchecked. Saving still ignores those boxes while their checkboxes are off.
            chk_IsPartialDay.Enabled = True
            txt_partialDayBeginTime.Enabled = True
            txt_partialDayEndTime.Enabled = True
            chk_GraceTime.Enabled = True
            txt_gracetime.Enabled = True
            chk_PunchEndDuartion.Enabled = True
            txt_punchEndDuration.Enabled = True
            chk_PunchBeginDuartion.Enabled = True
            txt_punchbeginDuration.Enabled = True
            chk_Break1.Enabled = True
            chk_Break2.Enabled = True
        End If

    End Sub

End Class
