' Lets a user add a new leave type or edit an existing one. The caller assigns objLeaveType before
' showing the form, and a LeaveTypeId of 0 means a new record. On load, an existing record is read
' back into the controls by LoadDetails. Save copies the controls into the same object, writes it
' through LeaveTypeManagement and records an audit entry marked Success or Failure. On success it
' sets IsDirty and closes the form.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Master

Public Class frmLeaveTypeDetails
    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load reads LeaveTypeId straight
    ''' away.
    ''' </summary>
    Public objLeaveType As eTimeTrackLiteLibrary.Data.Master.LeaveType
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Becomes True only after a successful add or update, so the caller can tell whether to
    ''' refresh its data.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmLeaveTypeDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default for new records; LoadDetails replaces it when an existing record is shown.
        drp_markedAs.Text = "Leave With Pay"

        If objLeaveType.LeaveTypeId <> 0 Then
            ' For ids 1, 2 and 3, the full and short name boxes are locked, while every other
            ' field stays editable.
            If objLeaveType.LeaveTypeId = 1 Or objLeaveType.LeaveTypeId = 2 Or objLeaveType.LeaveTypeId = 3 Then
                txt_LeaveFName.Enabled = False
                txt_LeaveSName.Enabled = False
            End If
            btn_save.Text = "Update"
            LoadDetails()
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' A fresh ErrorObj means only this save's message is checked, since an empty Message is
        ' treated as success.
        objError = New ErrorObj
        objLeaveType.LeaveTypeFName = Trim(txt_LeaveFName.Text)
        objLeaveType.LeaveTypeSName = Trim(txt_LeaveSName.Text)
        objLeaveType.YearlyLimit = Trim(txt_YearlyLimit.Text)
        objLeaveType.Description = Trim(txt_Description.Text)
        objLeaveType.CarryforwardLimit = Trim(txt_CarryForwordLimit.Text)
        ' Only the exact text "Leave With Pay" stores "Leave"; any other dropdown text stores
        ' "Absent".
        If drp_markedAs.Text = "Leave With Pay" Then
            objLeaveType.MarkedAs = "Leave"
        Else
            objLeaveType.MarkedAs = "Absent"
        End If
        objLeaveType.ConsiderWeeklyOff = Chk_considerWeeklyOff.Checked
        objLeaveType.ConsiderHoliday = Chk_considerHoliday.Checked
        objLeaveType.IsAllowNegativeBalance = chk_NegativeBalance.Checked
        ' If no radio button is checked, Gender keeps whatever value the object already had.
        If rb_All.Checked Then
            objLeaveType.Gender = "All"
        ElseIf rb_Female.Checked Then
            objLeaveType.Gender = "Female"
        ElseIf rb_male.Checked Then
            objLeaveType.Gender = "Male"
        End If


        Dim objAuditLog As New AuditLogs
        objAuditLog.AuditLogType = "AdminAuditLogs"
        objAuditLog.UserName = Main.objLoginUser.Login
        ' Fills in the IP address, timestamp and form name first; the operation type and outcome
        ' are added below, once they are known.
        GenerateAuditLog(objAuditLog)

        If objLeaveType.LeaveTypeId = 0 Then
            objAuditLog.OperationType = "Add LeaveType " & objLeaveType.LeaveTypeSName
            LeaveTypeManagement.AddLeaveType(objLeaveType, objError)
            If objError.Message <> "" Then
                objAuditLog.Description = "Failure."
                AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAuditLog.Description = "Success."
                AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show("LeaveType Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else
            objAuditLog.OperationType = "Update LeaveType " & objLeaveType.LeaveTypeSName
            LeaveTypeManagement.UpdateLeaveType(objLeaveType, objError)
            If objError.Message <> "" Then
                objAuditLog.Description = "Failure."
                AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAuditLog.Description = "Success."
                AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show("LeaveType Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        
        ' Runs after either branch, whatever the outcome, so for an existing record this is its
        ' own id.
        Main.LastAddedId = objLeaveType.LeaveTypeId
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs objLeaveType.LeaveTypeId to be set already, because the lookup is done by id on that
    ''' object.
    ''' </summary>
    Public Sub LoadDetails()
        objError = New ErrorObj
        LeaveTypeManagement.GetLeaveTypeDetailsById(objLeaveType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Save is disabled after a failed load, so a record that did not load cannot be
            ' written back.
            btn_save.Enabled = False
            Exit Sub
        End If
        txt_LeaveFName.Text = objLeaveType.LeaveTypeFName
        txt_LeaveSName.Text = objLeaveType.LeaveTypeSName
        txt_YearlyLimit.Text = objLeaveType.YearlyLimit
        txt_Description.Text = objLeaveType.Description
        txt_CarryForwordLimit.Text = objLeaveType.CarryforwardLimit
        Chk_considerHoliday.Checked = objLeaveType.ConsiderHoliday
        Chk_considerWeeklyOff.Checked = objLeaveType.ConsiderWeeklyOff
        chk_NegativeBalance.Checked = objLeaveType.IsAllowNegativeBalance
        If objLeaveType.MarkedAs = "Leave" Then
            drp_markedAs.Text = "Leave With Pay"
        Else
            ' Any stored value other than "Leave" is shown as the without-pay option, which
            ' matches how Save maps it.
            drp_markedAs.Text = "Leave Without pay"
        End If
        ' An unrecognised gender value leaves the radio buttons as the designer set them.
        If objLeaveType.Gender = "All" Then
            rb_All.Checked = True
        ElseIf objLeaveType.Gender = "Female" Then
            rb_Female.Checked = True
        ElseIf objLeaveType.Gender = "Male" Then
            rb_male.Checked = True
        End If
    End Sub

    Private Sub GenerateAuditLog(ByRef objAuditLog As AuditLogs)
        Dim address As String
        address = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = address

        ' A 24-hour, zero-padded year-month-day format, so the timestamps sort correctly as plain
        ' text.
        objAuditLog.LogDateTime = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "LeaveType Form"
    End Sub
    
End Class
