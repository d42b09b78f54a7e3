' Edits one existing special entry. Load fills the controls from the library, and the update
' button writes the edited values back into the same object and saves it. Any change to the four
' time boxes recomputes the total minutes in the duration box. Library calls report failure as a
' non-empty message on an error object rather than by throwing. On a successful save the form sets
' IsDirty, stores the entry id in LastAddedId and closes.
Imports eTimeTrackLiteLibrary

Public Class frmUpdateSpecialEntries

    ''' <summary>
    ''' Must be assigned before the form loads. LoadDetails fills it in place, and the update
    ''' handler copies the controls into this same object before saving.
    ''' </summary>
    Public objSpecialEntry As Data.Master.SpecialEntry
    Private objerror As New Data.Common.ErrorObj()
    ''' <summary>
    ''' Becomes True only after a successful update, so a caller can read it once the form closes to
    ''' decide whether to refresh.
    ''' </summary>
    Public IsDirty As Boolean = False


    Private Sub frmUpadeSpecialEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDetails()
    End Sub

    ''' <summary>
    ''' If the lookup returns an error, the update button is disabled and the controls stay
    ''' unfilled, so a failed load cannot be saved back over the entry.
    ''' </summary>
    Public Sub LoadDetails()
        Dim ErrObj As New Data.Common.ErrorObj
        Manage.SpecialEntryManagement.GetSpecialEntryDetailsById(objSpecialEntry, ErrObj)
        If ErrObj.Message <> "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_update.Enabled = False
            Exit Sub
        End If
        txt_EmployeeName.Text = objSpecialEntry.EmployeeName
        msktxt_BeginTime.Text = objSpecialEntry.BeginTime
        msktxt_EndTime.Text = objSpecialEntry.EndTime
        msktxt_BeginTime2.Text = objSpecialEntry.BeginTime2
        msktxt_EndTime2.Text = objSpecialEntry.EndTime2
        txt_duration.Text = objSpecialEntry.Duration
        ' A date equal to Nothing (the default date) leaves the picker on its current value
        ' instead of being assigned.
        If objSpecialEntry.FromDate <> Nothing Then
            dtpFromDate.Value = objSpecialEntry.FromDate
        End If
        If objSpecialEntry.ToDate <> Nothing Then
            dtpToDate.Value = objSpecialEntry.ToDate
        End If
        chk_IsApproved.Checked = objSpecialEntry.IsApproved
        If chk_IsApproved.Checked = True Then
            txt_ApprovedBy.Text = objSpecialEntry.ApprovedBy
        Else
            txt_ApprovedBy.Text = ""
        End If
        Txt_Remarks.Text = objSpecialEntry.Remarks
        ' A timestamp whose text contains 1900 is treated as unset and leaves the box blank. For
        ' example, a created date of 1900-01-01 shows nothing.
        If Not objSpecialEntry.CreatedDate.ToString.Contains("1900") Then
            txt_CreatedDate.Text = objSpecialEntry.CreatedDate.ToString("yyyy-MM-dd HH:mm:ss")
        End If

        If Not objSpecialEntry.LastModifiedDate.ToString.Contains("1900") Then
            txt_ModifiedDate.Text = objSpecialEntry.LastModifiedDate.ToString("yyyy-MM-dd HH:mm:ss")

        End If
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        ' A fresh error object for each click stops a message from an earlier failed attempt from
        ' making this save look failed.
        objerror = New Data.Common.ErrorObj()
        objSpecialEntry.SpecialType = Me.Text
        objSpecialEntry.IsApproved = CInt(chk_IsApproved.Checked)
        If chk_IsApproved.Checked = True Then
            objSpecialEntry.ApprovedBy = txt_ApprovedBy.Text
        Else
            objSpecialEntry.ApprovedBy = ""
        End If
        ' Both dates are stored as yyyy-MM-dd text, with the time of day dropped.
        objSpecialEntry.FromDate = dtpFromDate.Value.ToString("yyyy-MM-dd")
        objSpecialEntry.ToDate = dtpToDate.Value.ToString("yyyy-MM-dd")
        objSpecialEntry.Remarks = Txt_Remarks.Text
        objSpecialEntry.IsApproved = CInt(chk_IsApproved.Checked)
        ' A fully typed time such as 09:30 contains no " :" pair and is stored unchanged.
        objSpecialEntry.BeginTime = msktxt_BeginTime.Text.Replace(" :", "")
        objSpecialEntry.EndTime = msktxt_EndTime.Text.Replace(" :", "")

        objSpecialEntry.BeginTime2 = msktxt_BeginTime2.Text.Replace(" :", "")
        objSpecialEntry.EndTime2 = msktxt_EndTime2.Text.Replace(" :", "")

        objSpecialEntry.Duration = txt_duration.Text

        ' The stored type ends up as "OD" whatever the form's title holds.
        objSpecialEntry.SpecialType = "OD"
        objSpecialEntry.LastModifiedBy = objLoginUser.Login
        Manage.SpecialEntryManagement.UpdateSpecialEntryById(objSpecialEntry, objerror)
        If objerror.Message <> "" Then
            MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else


            MessageBox.Show("Entry Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            LastAddedId = objSpecialEntry.SpecialEntryId
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The approver box is editable only while approval is ticked. Saving with it unticked stores
    ''' an empty approver.
    ''' </summary>
    Private Sub chk_IsApproved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsApproved.CheckedChanged
        If chk_IsApproved.Checked = True Then
            txt_ApprovedBy.Enabled = True
        Else
            txt_ApprovedBy.Enabled = False
        End If

    End Sub

    Private Sub msktxt_BeginTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_BeginTime.TextChanged
        CalculateDuration()
    End Sub

    Private Sub msktxt_EndTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_EndTime.TextChanged
        CalculateDuration()
    End Sub

    ''' <summary>
    ''' Sums the minutes of two time ranges, each parsed on today's date. A range with an empty box,
    ''' or one that fails to parse, adds nothing, because the exception is swallowed. Partial input
    ''' in a mask therefore never raises.
    ''' </summary>
    Private Sub CalculateDuration()
        Dim dur As Integer = 0
        If Not msktxt_BeginTime.Text = "" And Not msktxt_EndTime.Text = "" Then
            Try
                Dim date1 As Date = CDate(Now.ToString("yyyy-MM-dd") + "  " + msktxt_BeginTime.Text)
                Dim date2 As Date = CDate(Now.ToString("yyyy-MM-dd") + "  " + msktxt_EndTime.Text)

                ' An end earlier than its start is taken as crossing midnight and moved to the
                ' next day. For example, 22:00 to 06:00 gives 480 minutes rather than a negative
                ' span.
                If date1 > date2 Then
                    date2 = DateAdd(DateInterval.Day, 1, date2)
                End If
                dur = Math.Abs(DateDiff(DateInterval.Minute, date1, date2))

            Catch ex As Exception

            End Try
        End If

        If Not msktxt_BeginTime2.Text = "" And Not msktxt_EndTime2.Text = "" Then
            Try
                Dim date1 As Date = CDate(Now.ToString("yyyy-MM-dd") + "  " + msktxt_BeginTime2.Text)
                Dim date2 As Date = CDate(Now.ToString("yyyy-MM-dd") + "  " + msktxt_EndTime2.Text)

                If date1 > date2 Then
                    date2 = DateAdd(DateInterval.Day, 1, date2)
                End If
                dur = dur + Math.Abs(DateDiff(DateInterval.Minute, date1, date2))

            Catch ex As Exception

            End Try
        End If
        ' The total is written even when it is zero, so clearing both ranges shows 0.
        txt_duration.Text = dur

    End Sub

    Private Sub msktxt_BeginTime2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_BeginTime2.TextChanged
        CalculateDuration()
    End Sub

    Private Sub msktxt_EndTime2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_EndTime2.TextChanged
        CalculateDuration()
    End Sub

End Class
