''' <summary>
''' Lets the user read and write one weekly time-zone record on device 1. An index from 1 to 50
''' selects the record, and each day from Sunday to Saturday has a begin and an end time shown in a
''' pair of pickers. Enquiry connects through CheckConnection using the public connection fields,
''' fetches the record as a 56-character string of HHmm pairs and fills the pickers. Save builds the
''' same string from the pickers and writes it back. The link stays open until the form closes, and
''' closing drops it.
''' </summary>
Public Class frmUpdateTimeZones

    ''' <summary>
    ''' The caller sets these before an enquiry. CheckConnection reads them and treats only the
    ''' exact text "Tcp/IP" as a network link; any other value means USB.
    ''' </summary>
    Public IpAddress As String = "", ConnectionType As String = "", CommKey As String = ""

    Private Sub frmUpdateTimeZones_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closes the link opened by CheckConnection, including after a successful save, because
        ' Save closes the form.
        edataTransfer.Disconnect()
    End Sub

#Region "Update Time Zones"

    Private Sub btn_TzEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TzEnquiry.Click
        Try
            If CheckConnection() = False Then Exit Sub

            Dim Data As String
            Dim ZKTeco_TZIndex As Integer, MachineNumber As Integer = 1

            ' Val returns 0 for non-numeric text such as "abc", so that input is rejected as zero.
            ' Text like "5x" passes Val but makes CInt throw, and the inner Catch reports it with
            ' the same zero message.
            If Trim(mstxt_TZIndex.Text) = "" Then
                MessageBox.Show("Please enter the time zone index.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf Val(Trim(mstxt_TZIndex.Text)) = 0 Then
                MessageBox.Show("Please enter the time zone index greater than Zero.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                Try
                    If CInt(Trim(mstxt_TZIndex.Text)) > 50 Then
                        MessageBox.Show("Please enter the time zone index less than 51.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("Please enter the time zone index greater than Zero.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
                ZKTeco_TZIndex = CInt(mstxt_TZIndex.Text)
            End If
            ' Data is filled by GetTZInfo. On success it holds 7 blocks of 8 characters, Sunday
            ' first, each block being the begin HHmm followed by the end HHmm.
            Data = ""
            ' A false result leaves the pickers and the group unchanged and shows no message. Any
            ' exception in this handler is dropped by the empty outer Catch.
            If edataTransfer.GetTZInfo(MachineNumber, ZKTeco_TZIndex, Data) Then
                Dim I As Integer
                For I = 0 To 6
                    Dim j, Index As Integer
                    Index = I + 1
                    ' Each day's block is found only by its position. For Monday, Index 2 gives j
                    ' = 8, and a block "08001730" becomes begin "08:00" and end "17:30".
                    j = (Index - 1) * 8
                    Dim st As String = Data.Substring(j, 8)
                    Dim begintime, endtime As String
                    ' Today's date is put in front only so the text parses as a date. The pickers
                    ' keep today's date with the device's hour and minute.
                    begintime = Now.ToString("yyyy-MM-dd") + " " + st.Substring(0, 4).Insert(2, ":")
                    endtime = Now.ToString("yyyy-MM-dd") + " " + st.Substring(4, 4).Insert(2, ":")
                    If Index = 1 Then
                        ' Formatting to minutes and parsing again drops any seconds.
                        DTP_SunBeginTime.Value = CDate(CDate(begintime).ToString("yyyy-MM-dd HH:mm"))
                        DTP_SunEndTime.Value = CDate(CDate(endtime).ToString("yyyy-MM-dd HH:mm"))
                    ElseIf Index = 2 Then
                        DTP_MonBeginTime.Value = CDate(CDate(begintime).ToString("yyyy-MM-dd HH:mm"))
                        DTP_MonEndTime.Value = CDate(CDate(endtime).ToString("yyyy-MM-dd HH:mm"))
                    ElseIf Index = 3 Then
                        DTP_TueBeginTime.Value = CDate(CDate(begintime).ToString("yyyy-MM-dd HH:mm"))
                        DTP_TueEndTime.Value = CDate(CDate(endtime).ToString("yyyy-MM-dd HH:mm"))
                    ElseIf Index = 4 Then
                        DTP_WedBeginTime.Value = CDate(CDate(begintime).ToString("yyyy-MM-dd HH:mm"))
                        DTP_WedEndTime.Value = CDate(CDate(endtime).ToString("yyyy-MM-dd HH:mm"))
                    ElseIf Index = 5 Then
                        DTP_ThrBeginTime.Value = CDate(CDate(begintime).ToString("yyyy-MM-dd HH:mm"))
                        DTP_ThrEndTime.Value = CDate(CDate(endtime).ToString("yyyy-MM-dd HH:mm"))
                    ElseIf Index = 6 Then
                        DTP_FriBeginTime.Value = CDate(CDate(begintime).ToString("yyyy-MM-dd HH:mm"))
                        DTP_FriEndTime.Value = CDate(CDate(endtime).ToString("yyyy-MM-dd HH:mm"))
                    Else
                        DTP_SatBeginTime.Value = CDate(CDate(begintime).ToString("yyyy-MM-dd HH:mm"))
                        DTP_SatEndTime.Value = CDate(CDate(endtime).ToString("yyyy-MM-dd HH:mm"))
                    End If
                Next
                ' The time group is enabled only after a successful read, so edits start from the
                ' device's current values.
                grp_TZInfo.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Try
            ' Save opens no connection itself. It writes over whatever link edataTransfer
            ' currently has.
            Dim I As Integer, Data As String, MachineNumber As Integer = 1
            Dim ZKTeco_TZIndex As Integer

            If Trim(mstxt_TZIndex.Text) = "" Then
                MessageBox.Show("Please enter the time zone index.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf Val(Trim(mstxt_TZIndex.Text)) = 0 Then
                MessageBox.Show("Please enter the time zone index greater than Zero.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf CInt(Trim(mstxt_TZIndex.Text)) > 50 Then
                MessageBox.Show("Please enter the time zone index less than 51.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ZKTeco_TZIndex = CInt(mstxt_TZIndex.Text)
            Data = ""
            ' The order Sunday to Saturday must match the layout read in enquiry. Each block is 8
            ' characters, so the finished string is 56 characters with no separators.
            For I = 0 To 6
                Dim time1, time2 As String
                time1 = ""
                time2 = ""
                If I = 0 Then
                    time1 = DTP_SunBeginTime.Value.ToString("HHmm")
                    time2 = DTP_SunEndTime.Value.ToString("HHmm")
                    Data = Data & time1 & time2
                ElseIf I = 1 Then
                    time1 = DTP_MonBeginTime.Value.ToString("HHmm")
                    time2 = DTP_MonEndTime.Value.ToString("HHmm")
                    Data = Data & time1 & time2
                ElseIf I = 2 Then
                    time1 = DTP_TueBeginTime.Value.ToString("HHmm")
                    time2 = DTP_TueEndTime.Value.ToString("HHmm")
                    Data = Data & time1 & time2
                ElseIf I = 3 Then
                    time1 = DTP_WedBeginTime.Value.ToString("HHmm")
                    time2 = DTP_WedEndTime.Value.ToString("HHmm")
                    Data = Data & time1 & time2
                ElseIf I = 4 Then
                    time1 = DTP_ThrBeginTime.Value.ToString("HHmm")
                    time2 = DTP_ThrEndTime.Value.ToString("HHmm")
                    Data = Data & time1 & time2
                ElseIf I = 5 Then
                    time1 = DTP_FriBeginTime.Value.ToString("HHmm")
                    time2 = DTP_FriEndTime.Value.ToString("HHmm")
                    Data = Data & time1 & time2
                Else
                    time1 = DTP_SatBeginTime.Value.ToString("HHmm")
                    time2 = DTP_SatEndTime.Value.ToString("HHmm")
                    Data = Data & time1 & time2
                End If
            Next
            ' On success the form closes, which triggers the disconnect. On a false result nothing
            ' is shown and the form stays open.
            If edataTransfer.SetTZInfo(MachineNumber, ZKTeco_TZIndex, Data) Then
                MessageBox.Show("Time Zone Details Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Check Connection"

    Function CheckConnection() As Boolean
        CheckConnection = False
        ' An empty or "0" CommKey sets password 0. A numeric key is passed as its integer value. A
        ' non-numeric key returns False before any connect attempt, showing only that one message.
        If ConnectionType = "Tcp/IP" Then
            If CommKey <> "" And CommKey <> "0" Then
                If eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateInteger(CommKey) = True Then
                    edataTransfer.SetCommPassword(CInt(CommKey))
                Else
                    MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                edataTransfer.SetCommPassword(0)
            End If

            ' Connects to IpAddress on port 4370.
            CheckConnection = edataTransfer.Connect_Net(IpAddress, 4370)
            Dim ProductCode As String = Nothing
            ' After connecting, the product code of machine 1 is read. If the device is connected
            ' but its trimmed code differs from the expected text, it is disconnected and treated
            ' as a failure, so the user sees this message and then the generic one below.
            edataTransfer.GetProductCode(1, ProductCode)
            If CheckConnection = True And Trim(ProductCode) <> "x 2008" Then
                edataTransfer.Disconnect()
                CheckConnection = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ' Any other ConnectionType connects over USB to machine 1 without setting a comm key.
            CheckConnection = edataTransfer.Connect_USB(1)
        End If

        If CheckConnection = False Then
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Function

#End Region

End Class
