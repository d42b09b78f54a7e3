' Provides a settings form for SMS alerts on attendance logs and absentees, plus a button that
' sends one test SMS. On load, default templates are set first and then overwritten by whatever
' GetSMSDetails returns, so the defaults survive only when the read fails or a template is blank.
' Save copies the controls back into an SMSDetails object for UpdateSMSDetails. The test button
' fills the message template with sample values, works the mobile number and text into the gateway
' URL and issues a GET. EnableDisableControls ties the absentee fields to their checkbox and
' resets the hidden times to "00:00".
Option Strict Off
Imports eTimeTrackLiteLibrary
Imports System
Imports System.Net
Imports eTimeTrackLiteLibrary.Data
Imports System.IO

Public Class frmSMSSettings

    Private Sub frmSMSSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Defaults come first so that GetSMSSettingDetails can overwrite them;
        ' EnableDisableControls runs last so the enabled state matches the loaded checkbox.
        ddl_DiffInHr.Text = 1
        txt_SMSTextFormat.Text = "<<<EmployeeCode>>><<<EmployeeName>>><<<LogDate>>><<<LogTime>>>"
        txt_AbsentTextFormat.Text = "<<<EmployeeCode>>><<<EmployeeName>>><<<LogDate>>>"
        GetSMSSettingDetails()
        EnableDisableControls()
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the form, builds an SMSDetails object from the controls and saves it, reporting
    ''' every outcome in lbl_error.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Try
            Dim tempLastRunDate As String = ""
            Dim beginTime As String = ""
            Dim EndTime As String = ""
            beginTime = msktxt_BeginTime.Text
            EndTime = msktxt_EndTime.Text
            tempLastRunDate = dtp_LastRunDate.Value.ToString
            If Utilities.CommonFunctions.ValidateTime(tempLastRunDate) = False Then
                Me.lbl_error.Text = "Please enter valid last run date."
                Exit Sub
            End If

            ' CDate throws on mask text it cannot parse, and the Catch then shows that exception's
            ' message. When absentee SMS is off, EnableDisableControls has set both boxes to
            ' "00:00", so this check passes.
            If CDate(beginTime) > CDate(EndTime) Then
                Me.lbl_error.Text = "Begin Time  must be less than Edn Time."
                Exit Sub
            End If
            lbl_error.Text = ""
            Dim objSMSDet As New Data.Master.SMSDetails
            Dim objErr As New Data.Common.ErrorObj
            objSMSDet.SMSURL = txt_URLName.Text
            objSMSDet.SMSEnable = chk_EnableSMS.Checked
            objSMSDet.SMSTextFormat = txt_SMSTextFormat.Text
            objSMSDet.NewLogDiffTimeinHr = ddl_DiffInHr.Text
            objSMSDet.SMSForSinglePunch = chk_SinglePunch.Checked
            objSMSDet.SMSForAbsentees = chk_IsAbsentSMS.Checked

            If chk_IsAbsentSMS.Checked = True Then
                ' Removes only a space followed by a colon; a complete entry such as 09:30 passes
                ' through unchanged.
                objSMSDet.AbsentBeginTime = msktxt_BeginTime.Text.Replace(" :", "")
                objSMSDet.AbsentEndTime = msktxt_EndTime.Text.Replace(" :", "")
                objSMSDet.AbsentTextFormat = txt_AbsentTextFormat.Text
                objSMSDet.LastRunDate = dtp_LastRunDate.Value.ToString("yyyy-MM-dd")
            Else
                ' With absentee SMS off, fixed placeholder times and an empty template are stored,
                ' but the picker's date is still saved.
                objSMSDet.AbsentBeginTime = "00:00"
                objSMSDet.AbsentEndTime = "00:00"
                objSMSDet.AbsentTextFormat = ""
                objSMSDet.LastRunDate = dtp_LastRunDate.Value.ToString("yyyy-MM-dd")
            End If

            ' The manager reports failure through objErr rather than by throwing, so a non-empty
            ' Message stops before the success text is shown.
            Manage.SMSManagement.UpdateSMSDetails(objSMSDet, objErr)
            If objErr.Message <> "" Then
                Me.lbl_error.Text = objErr.Message
                Exit Sub
            End If
            Me.lbl_error.Text = "SMS Settings Updated Successfully."
        Catch ex As Exception
            Me.lbl_error.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form from stored settings. If the read reports an error, it returns at once and
    ''' leaves the load-time defaults in place.
    ''' </summary>
    Sub GetSMSSettingDetails()
        Dim objErr As New Data.Common.ErrorObj
        Dim sMSDetails As New Data.Master.SMSDetails
        Manage.SMSManagement.GetSMSDetails(sMSDetails, objErr)
        If objErr.Message <> "" Then
            Exit Sub
        End If
        txt_URLName.Text = sMSDetails.SMSURL
        txt_SMSTextFormat.Text = sMSDetails.SMSTextFormat
        ' A stored empty template falls back to the same default used on load, so the box is never
        ' left blank.
        If txt_SMSTextFormat.Text = "" Then
            txt_SMSTextFormat.Text = "<<<EmployeeCode>>><<<EmployeeName>>><<<LogDate>>><<<LogTime>>>"
        End If
        chk_EnableSMS.Checked = sMSDetails.SMSEnable
        ddl_DiffInHr.Text = sMSDetails.NewLogDiffTimeinHr
        chk_SinglePunch.Checked = sMSDetails.SMSForSinglePunch
        ' Changing Checked here raises CheckedChanged, which runs EnableDisableControls during the
        ' load as well.
        chk_IsAbsentSMS.Checked = sMSDetails.SMSForAbsentees
        txt_AbsentTextFormat.Text = sMSDetails.AbsentTextFormat
        If txt_AbsentTextFormat.Text = "" Then
            txt_AbsentTextFormat.Text = "<<<EmployeeCode>>><<<EmployeeName>>><<<LogDate>>>"
        End If
        Dim tempbeginTime As String = sMSDetails.AbsentBeginTime
        Dim tempendTime As String = sMSDetails.AbsentEndTime
        Me.msktxt_BeginTime.Text = sMSDetails.AbsentBeginTime
        Me.msktxt_EndTime.Text = sMSDetails.AbsentEndTime
        ' A LastRunDate that CDate cannot parse is ignored, and the picker keeps its current
        ' value.
        Try
            Dim ldate As New Date
            ldate = CDate(sMSDetails.LastRunDate)
            dtp_LastRunDate.Value = ldate
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends one test SMS to the number typed in txt_SMSMobNo, using the gateway URL and message
    ''' template currently on the form rather than saved values.
    ''' </summary>
    Private Sub btn_testSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_testSMS.Click
        Try
            Dim strSMSURL As String
            Dim parmArray() As String
            ' Despite its name, this holds the message text. Each token is swapped for a sample
            ' value: "<<<EmployeeCode>>><<<LogDate>>>" becomes "TESTID" followed by today's date
            ' as yyyy-MM-dd.
            Dim tempSMSURL As String = txt_SMSTextFormat.Text
            If tempSMSURL.Contains("<<<EmployeeCode>>>") Then
                tempSMSURL = tempSMSURL.Replace("<<<EmployeeCode>>>", "TESTID")
            End If
            If tempSMSURL.Contains("<<<EmployeeName>>>") Then
                tempSMSURL = tempSMSURL.Replace("<<<EmployeeName>>>", "TESTNAME")
            End If
            If tempSMSURL.Contains("<<<LogDate>>>") Then
                tempSMSURL = tempSMSURL.Replace("<<<LogDate>>>", (Now.ToString("yyyy-MM-dd")))
            End If
            If tempSMSURL.Contains("<<<LogTime>>>") Then
                tempSMSURL = tempSMSURL.Replace("<<<LogTime>>>", (Now.ToString("HH:mm:ss")))
            End If
            lbl_error.Text = ""

            If txt_SMSMobNo.Text = "" Then
                lbl_error.Text = "Enter mobile number."
                Exit Sub
            End If

            Dim finalURL As String = txt_URLName.Text
            Dim isMobileNoExists As Boolean = False
            Dim isSMSTextExists As Boolean = False
            ' Uri requires an absolute URL; a relative or malformed one throws and ends in the
            ' generic error message.
            Dim myUri As New Uri(txt_URLName.Text)
            Dim myQuery As String = myUri.Query
            myQuery = myQuery.TrimStart("?")
            parmArray = myQuery.Split("&")

            ' The URL may carry literal placeholders for the number and the text. Only when both
            ' are present are they replaced. When exactly one is present, neither branch below
            ' runs and the URL is requested as typed.
            If finalURL.Contains("1717171717") Then
                isMobileNoExists = True
            End If

            If finalURL.Contains("$$SMSTextMessage$$") Then
                isSMSTextExists = True
            End If


            If isMobileNoExists = True And isSMSTextExists = True Then
                finalURL = finalURL.Replace("1717171717", txt_SMSMobNo.Text)
                finalURL = finalURL.Replace("$$SMSTextMessage$$", tempSMSURL)
            End If

            ' With no placeholders, each query parameter is matched by name. The first matching
            ' branch wins, so the more specific names (destinationaddr, mobiles, msgtxt) are
            ' tested before the shorter names they contain, and the Contains checks are
            ' case-sensitive.
            If isMobileNoExists = False And isSMSTextExists = False Then


                For i As Integer = 0 To parmArray.Length - 1
                    If parmArray(i).Contains("send_to") Then
                        ' The existing parameter is renamed with an "old" suffix rather than
                        ' removed, and a fresh one carrying the entered number is appended. For
                        ' example, ?to=1&x=2 becomes ?toold=1&x=2&to=<number>.
                        finalURL = finalURL.Replace("&send_to", "&send_toold").Replace("?send_to", "?send_toold")
                        finalURL = finalURL & "&send_to=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).StartsWith("to=") Then
                        finalURL = finalURL.Replace("&to=", "&toold=").Replace("?to=", "?toold=")
                        finalURL = finalURL & "&to=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("receipientno") Then
                        finalURL = finalURL.Replace("&receipientno", "&receipientnoold").Replace("?receipientno", "?receipientnoold")
                        finalURL = finalURL & "&receipientno=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("mobilenumber") Then
                        finalURL = finalURL.Replace("&mobilenumber", "&mobilenumberold").Replace("?mobilenumber", "?mobilenumberold")
                        finalURL = finalURL & "&mobilenumber=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("dest_mobileno") Then
                        finalURL = finalURL.Replace("&dest_mobileno", "&dest_mobilenoold").Replace("?dest_mobileno", "?dest_mobilenoold")
                        finalURL = finalURL & "&dest_mobileno=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("MobileNo") Then
                        finalURL = finalURL.Replace("&MobileNo", "&MobileNoold").Replace("?MobileNo", "?MobileNoold")
                        finalURL = finalURL & "&MobileNo=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("Mobiles") Then
                        finalURL = finalURL.Replace("&Mobiles", "&Mobilesold").Replace("?Mobiles", "?Mobilesold")
                        finalURL = finalURL & "&Mobiles=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("mobiles") Then
                        finalURL = finalURL.Replace("&mobiles", "&mobilesold").Replace("?mobiles", "?mobilesold")
                        finalURL = finalURL & "&mobiles=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("destinationaddr") Then
                        finalURL = finalURL.Replace("&destinationaddr", "&destinationaddrold").Replace("?destinationaddr", "?destinationaddrold")
                        finalURL = finalURL & "&destinationaddr=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("destination") Then
                        finalURL = finalURL.Replace("&destination", "&destinationold").Replace("?destination", "?destinationold")
                        finalURL = finalURL & "&destination=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("PhoneNumber") Then
                        finalURL = finalURL.Replace("&PhoneNumber", "&PhoneNumberold").Replace("?PhoneNumber", "?PhoneNumberold")
                        finalURL = finalURL & "&PhoneNumber=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("msisdn") Then
                        finalURL = finalURL.Replace("&msisdn", "&msisdnold").Replace("?msisdn", "?msisdnold")
                        finalURL = finalURL & "&msisdn=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("mobile") Then
                        finalURL = finalURL.Replace("&mobile", "&mobileold").Replace("?mobile", "?mobileold")
                        finalURL = finalURL & "&mobile=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("Mobile") Then
                        finalURL = finalURL.Replace("&Mobile", "&Mobileold").Replace("?Mobile", "?Mobileold")
                        finalURL = finalURL & "&Mobile=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("mob") Then
                        finalURL = finalURL.Replace("&mob", "&mobold").Replace("?mob", "?mobold")
                        finalURL = finalURL & "&mob=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("Mob") Then
                        finalURL = finalURL.Replace("&Mob", "&Mobold").Replace("?Mob", "?Mobold")
                        finalURL = finalURL & "&Mob=" & txt_SMSMobNo.Text
                    ElseIf parmArray(i).Contains("ph=") Then
                        finalURL = finalURL.Replace("&ph", "&phold").Replace("?ph", "?phold")
                        finalURL = finalURL & "&ph=" & txt_SMSMobNo.Text


                        'Message parameter
                    ElseIf parmArray(i).Contains("message") Then
                        finalURL = finalURL.Replace("&message", "&messageold")
                        finalURL = finalURL & "&message=" & tempSMSURL
                    ElseIf parmArray(i).Contains("text=") Then
                        finalURL = finalURL.Replace("&text", "&textold")
                        finalURL = finalURL & "&text=" & tempSMSURL
                    ElseIf parmArray(i).Contains("Message") Then
                        finalURL = finalURL.Replace("&Message", "&Messageold")
                        finalURL = finalURL & "&Message=" & tempSMSURL
                    ElseIf parmArray(i).Contains("msgtxt") Then
                        finalURL = finalURL.Replace("&msgtxt", "&msgtxtold")
                        finalURL = finalURL & "&msgtxt=" & tempSMSURL
                    ElseIf parmArray(i).Contains("msg") Then
                        finalURL = finalURL.Replace("&msg", "&msgold")
                        finalURL = finalURL & "&msg=" & tempSMSURL
                    ElseIf parmArray(i).Contains("text") Then
                        finalURL = finalURL.Replace("&text", "&textold")
                        finalURL = finalURL & "&text=" & tempSMSURL


                    End If
                Next

            End If

            ' The response body is read fully and then discarded. Success is assumed whenever no
            ' exception occurs, and an HTTP error status surfaces as an exception from
            ' GetResponse.
            Dim objRequest As WebRequest = WebRequest.Create(finalURL)
            Using objResponse As HttpWebResponse = objRequest.GetResponse()
                'STEP 3: Collect Remote file contents into a DataStream
                Using ResponseStream As Stream = objResponse.GetResponseStream()
                    Using objReader As New StreamReader(ResponseStream)
                        Dim datastring As String = objReader.ReadToEnd()
                    End Using
                End Using
            End Using
            lbl_error.Text = "Sms sent."
        Catch ex As Exception
            ' Every failure, from URL parsing through the network call, is reduced to this single
            ' message; the exception detail is not shown.
            lbl_error.Text = "Error occured while processing msg request."
        End Try
    End Sub

    Private Sub chk_IsAbsentSMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsAbsentSMS.CheckedChanged
        EnableDisableControls()
    End Sub

    ''' <summary>
    ''' Absentee fields are editable only while chk_IsAbsentSMS is checked. Unchecking also resets
    ''' both times to "00:00", which keeps the Begin/End comparison in btn_Save_Click valid.
    ''' </summary>
    Private Sub EnableDisableControls()
        If chk_IsAbsentSMS.Checked = True Then
            txt_AbsentTextFormat.Enabled = True
            msktxt_BeginTime.Enabled = True
            msktxt_EndTime.Enabled = True
            dtp_LastRunDate.Enabled = True
        Else
            txt_AbsentTextFormat.Enabled = False
            msktxt_BeginTime.Enabled = False
            msktxt_EndTime.Enabled = False
            dtp_LastRunDate.Enabled = False
            msktxt_BeginTime.Text = "00:00"
            msktxt_EndTime.Text = "00:00"
        End If

    End Sub

End Class
