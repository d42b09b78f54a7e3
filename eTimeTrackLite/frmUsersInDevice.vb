' Lists the users enrolled on a biometric clock in a grid and lets the operator delete them,
' rename them from the database, or copy them with their fingerprint templates to another clock.
' ConnectDevice opens the shared eDataTransfer session to the clock described by objDevice.
' DownloadUsers then reads every user into dsEmployeeBiometricDetails, one row per stored
' fingerprint slot plus, depending on card and password, one row without a template, and binds the
' grid to it. The context-menu handlers walk the ticked grid rows and call small upload and delete
' helpers, each of which refreshes and re-enables the clock after its write. Calls that take a
' machine number pass 1, and TFT clocks are served through the SSR_ variant of each call.
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Transaction
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmUsersInDevice
    ''' <summary>
    ''' Must already hold a table named Employee_Biometrics_Details before DownloadUsers runs; every
    ''' row read from the clock is added to that table.
    ''' </summary>
    Public dsEmployeeBiometricDetails As DataSet
    ''' <summary>
    ''' Clock that ConnectDevice reaches; the transfer handler swaps it for the target clock for the
    ''' length of the upload.
    ''' </summary>
    Public objDevice As Device
    Public dg1 As DataGridView
    Public TotalLogsInMachine As Integer = 0
    Public TotalDownloadLogs As Integer = 0
    ''' <summary>
    ''' Holds the last text passed to DisplayMessage; nothing in this form puts it on screen.
    ''' </summary>
    Public objMessage As String = ""
    Public objArrayList As New ArrayList
#Region "Device Functions"
    ''' <summary>
    ''' Any open session is dropped first, with errors from the disconnect ignored, so a reconnect
    ''' or a switch to another clock starts from no session. A connection only counts if the clock's
    ''' trimmed product code equals the literal tested below; otherwise the function returns False
    ''' even though the session stays open.
    ''' </summary>
    Public Function ConnectDevice() As Boolean
        If eDataTransfer IsNot Nothing Then
            Try
                eDataTransfer.Disconnect()
            Catch ex As Exception

            End Try
        End If
        Dim iMachineNumber As Integer
        Dim Connection As Integer
        ' The comparison is exact and case-sensitive, so any other value, including an empty one,
        ' takes the serial route.
        If objDevice.ConnectionType = "Tcp/IP" Then
            Connection = 1  ' IP ADDRESS
        Else
            Connection = 2  ' COM PORT
        End If
        iMachineNumber = 1
        ConnectDevice = False
        'Now try connection with device
        If Connection = 1 Then
            ConnectDevice = eDataTransfer.Connect_Net(objDevice.IpAddress, 4370) 'Only IP address
        ElseIf Connection = 2 Then
            ' For a serial link IpAddress must hold a number, passed as the third argument, while
            ' the loop values 1 to 10 are tried as the first argument until one connects.
            For i As Integer = 1 To 10
                ConnectDevice = eDataTransfer.Connect_Com(i, iMachineNumber, CInt(objDevice.IpAddress))
                If ConnectDevice = True Then
                    Exit For
                End If
            Next
        End If
        Dim strMachineModelNo As String = ""
        ' The product code is read even when the connection failed; the result then has no effect
        ' because ConnectDevice is already False.
        eDataTransfer.GetProductCode(1, strMachineModelNo)
        If ConnectDevice = True And Trim(strMachineModelNo) <> "x 2008" Then
            ConnectDevice = False
        End If
        Return ConnectDevice
    End Function
    ''' <summary>
    ''' UserCount is added to, not reset, so the caller's starting value is kept and one is added
    ''' per user read. ReadAllUserID loads the clock's user list, after which each GetAllUserInfo
    ''' call, or its SSR_ form, yields the next user until it returns False and ends the loop.
    ''' </summary>
    Public Sub DownloadUsers(ByRef UserCount As Integer)

        Dim sdwEnrollNumber As Integer = 0
        Dim sName As String = ""
        Dim sPassword As String = ""
        Dim iPrivilege As Integer = 0
        Dim sTmpData As String
        Dim idwTmpLength As Integer
        Dim bEnabled As Boolean = False
        Dim eResult As Boolean
        Application.DoEvents()
        eResult = eDataTransfer.ReadAllUserID(1)
        If eResult Then
            ' The view is made before any rows are added; because a DataView follows its table,
            ' the grid bound to it at the end shows every row added in the loop.
            Dim objview As New DataView(dsEmployeeBiometricDetails.Tables("Employee_Biometrics_Details"))
            If eDataTransfer.IsTFTMachine(1) Then
                eResult = eDataTransfer.SSR_GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, bEnabled)
            Else
                eResult = eDataTransfer.GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, bEnabled)
            End If
            Do While eResult = True
                UserCount = UserCount + 1
                Dim dr As DataRow = dsEmployeeBiometricDetails.Tables("Employee_Biometrics_Details").NewRow

                dr("DeviceEmployeeName") = sName
                dr("DeviceEmployeeCode") = sdwEnrollNumber

                ' Privilege codes outside 0 to 3 leave DevicePrivilege empty; the handlers below
                ' map these four texts back to the same numbers, so both mappings must change
                ' together.
                If iPrivilege = 0 Then
                    dr("DevicePrivilege") = "Normal User"
                ElseIf iPrivilege = 1 Then
                    dr("DevicePrivilege") = "Registant"
                ElseIf iPrivilege = 2 Then
                    dr("DevicePrivilege") = "Administrator"
                ElseIf iPrivilege = 3 Then
                    dr("DevicePrivilege") = "Super Administrator"
                End If

                Dim strCardnumber As String

                Application.DoEvents()
                strCardnumber = ""

                ' No user number is passed here; the card read is stored with the user just
                ' returned by the GetAllUserInfo call.
                eDataTransfer.GetStrCardNumber(strCardnumber)
                dr("DeviceCardNumber") = strCardnumber


                ' The password itself is kept in EmployeePassword so the transfer and rename
                ' handlers can write it back; they test the Yes/No flag before reading it.
                If sPassword <> "" Then
                    dr("DevicePassword") = "Yes"
                    dr("EmployeePassword") = sPassword
                Else
                    dr("DevicePassword") = "No"
                End If
                dr("DeviceFingerprint") = "0"
                If strCardnumber <> "" Then
                    dr("DeviceCardNumber") = strCardnumber
                End If
                Dim i As Integer
                Dim emptmp As Integer
                Dim dr1 As DataRow
                i = 0
                emptmp = 0
                Application.DoEvents()
                ' Each of the ten finger slots is tried; a user with templates in slots 0 and 6
                ' gets two template rows with DeviceFingerprintId 0 and 6, while failed slots add
                ' nothing.
                For i = 0 To 9
                    sTmpData = ""

                    ' A fresh row is built for each slot because a DataRow can be added to a table
                    ' only once; the shared fields are copied from dr.
                    dr1 = dsEmployeeBiometricDetails.Tables("Employee_Biometrics_Details").NewRow
                    dr1("DeviceEmployeeName") = dr("DeviceEmployeeName")
                    dr1("DeviceEmployeeCode") = dr("DeviceEmployeeCode")
                    dr1("DevicePrivilege") = dr("DevicePrivilege")
                    dr1("DeviceCardNumber") = dr("DeviceCardNumber")
                    dr1("DevicePassword") = dr("DevicePassword")
                    dr1("EmployeePassword") = dr("EmployeePassword")
                    Application.DoEvents()
                    If eDataTransfer.IsTFTMachine(1) Then
                        If eDataTransfer.SSR_GetUserTmpStr(1, sdwEnrollNumber, i, sTmpData, idwTmpLength) Then
                            ' DeviceFingerprintId holds the slot i that was read, so Transfer
                            ' later uploads each template to the same finger slot.
                            dr1("DeviceFingerprintId") = i
                            dr1("DeviceFingerprint") = sTmpData
                            dsEmployeeBiometricDetails.Tables("Employee_Biometrics_Details").Rows.Add(dr1)
                            emptmp = emptmp + 1
                        End If
                    Else
                        If eDataTransfer.GetUserTmpStr(1, sdwEnrollNumber, i, sTmpData, idwTmpLength) Then
                            dr1("DeviceFingerprintId") = i
                            dr1("DeviceFingerprint") = sTmpData
                            dsEmployeeBiometricDetails.Tables("Employee_Biometrics_Details").Rows.Add(dr1)
                            emptmp = emptmp + 1
                        End If
                    End If
                Next

                ' dr carries DeviceFingerprint "0" and no slot id, which is how the transfer
                ' handler later knows to send no template for it.
                If strCardnumber <> "0" Then
                    dsEmployeeBiometricDetails.Tables("Employee_Biometrics_Details").Rows.Add(dr)
                End If
                ' The Detached test keeps dr from being added twice when the card is not "0" and a
                ' password exists. With card "0" and no password the user appears only through
                ' template rows; with no templates either the user has no row at all but is still
                ' counted in UserCount.
                If sPassword <> "" AndAlso dr.RowState = DataRowState.Detached Then
                    dsEmployeeBiometricDetails.Tables("Employee_Biometrics_Details").Rows.Add(dr)
                End If

                If eDataTransfer.IsTFTMachine(1) Then
                    eResult = eDataTransfer.SSR_GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, bEnabled)
                Else
                    eResult = eDataTransfer.GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, bEnabled)
                End If
            Loop
            ' The clock is enabled again once reading ends, and only then is the grid bound to the
            ' filled view.
            eDataTransfer.EnableDevice(1, True) 'Enable the device
            dgEmployeeBiometricDetails.DataSource = objview

        End If
    End Sub
    Public Function StartWatching() As Boolean

    End Function

    ''' <summary>
    ''' The clock is enabled before the session closes, since no call can reach it afterwards.
    ''' </summary>
    Public Sub DisconnectDevice()
        eDataTransfer.EnableDevice(1, True) 'Enable the device
        DisplayMessage("Device Disconnected")
        eDataTransfer.Disconnect()
    End Sub
    ''' <summary>
    ''' Goes through ConnectDevice, which drops the current session first; if connecting or the
    ''' model check fails, no logs are cleared.
    ''' </summary>
    Public Sub ClearLogsFromDevice()
        If ConnectDevice() Then
            eDataTransfer.ClearGLog(1) 'Clear logs from device
        End If
    End Sub

    Public Sub DisplayMessage(ByVal message As String)
        objMessage = message

    End Sub

#End Region
#Region "Form Controls"

    Private Sub chk_AllUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AllUsers.CheckedChanged
        If chk_AllUsers.Checked = True Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If
    End Sub

    ''' <summary>
    ''' Sets the cell value directly, so it applies to every grid row at once, whatever its edit
    ''' state.
    ''' </summary>
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        For i As Integer = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
            ' "check" matches the "Check" column because grid column names are looked up without
            ' regard to case; hidden, already deleted rows are left unticked.
            dgEmployeeBiometricDetails("check", i).Value = status AndAlso dgEmployeeBiometricDetails.Rows(i).Visible
        Next
    End Sub

    ''' <summary>
    ''' The menu is offered only when the press lands on a data cell; elsewhere it is removed so
    ''' nothing opens. The row under the pointer is selected, but the menu actions work on ticked
    ''' rows, not on the selection.
    ''' </summary>
    Private Sub dgEmployeeBiometricDetails_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgEmployeeBiometricDetails.MouseDown
        Dim ht As DataGridView.HitTestInfo = Me.dgEmployeeBiometricDetails.HitTest(e.X, e.Y)
        If (ht.ColumnIndex <> -1) And (ht.Type = DataGridViewHitTestType.Cell) Then
            dgEmployeeBiometricDetails.ContextMenuStrip = cxtn_UserFp
            dgEmployeeBiometricDetails.Rows(ht.RowIndex).Selected = True
        Else
            dgEmployeeBiometricDetails.ContextMenuStrip = Nothing
        End If
    End Sub

    ''' <summary>
    ''' An empty PrivilegeName after the dialog closes means no privilege was chosen, so nothing is
    ''' changed.
    ''' </summary>
    Private Sub ModifyPrivilegeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyPrivilegeToolStripMenuItem.Click

        Dim objUpdatePriviledge As New frmUpdatePrivilege
        objUpdatePriviledge.ShowDialog()
        If objUpdatePriviledge.PrivilegeName <> "" Then
            UpdateUsersPrivilege(objUpdatePriviledge.PrivilegeName, objUpdatePriviledge.PrivilegId)
        End If
    End Sub
    Public Sub UpdateUsersPrivilege(ByVal Privilege As String, ByVal PrivilegeId As Integer)

    End Sub

    ''' <summary>
    ''' The outcome is returned through SetPrivilegeStatus; the refresh and enable run whatever that
    ''' outcome.
    ''' </summary>
    Public Sub setPriviligeInDevice(ByVal DeviceEmployeeCode As Integer, ByVal Privilege As Integer, ByRef SetPrivilegeStatus As Boolean)

        SetPrivilegeStatus = eDataTransfer.ModifyPrivilege(1, DeviceEmployeeCode, 1, 12, Privilege)
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True) 'Enable the device
    End Sub


    Private Sub SynchronizeToDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SynchronizeToDatabaseToolStripMenuItem.Click
        SynchronizeToServer()
    End Sub

    Public Sub SynchronizeToServer()

    End Sub

    ''' <summary>
    ''' EditedFormattedValue is read so that a tick still being edited counts. Deleting on the clock
    ''' removes the whole user, so every ticked row with the same DeviceEmployeeCode, one per
    ''' fingerprint slot, is hidden rather than removed, which keeps the row indices of both loops
    ''' valid. CheckBoxSelectedCount counts ticked rows, DeleteCount successful device calls.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If MessageBox.Show("Are You Sure Of Deleting the Users", "Delete Device User", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim DeleteCount As Integer
            Dim DeleteStatus As Boolean
            Dim i As Integer
            Dim CheckBoxSelectedCount As Integer
            For i = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
                If CType(dgEmployeeBiometricDetails.Item("check", i), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                    DeleteUserFromDevice(dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value, DeleteStatus)
                    CheckBoxSelectedCount = CheckBoxSelectedCount + 1
                    If DeleteStatus Then
                        For j As Integer = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
                            If CType(dgEmployeeBiometricDetails.Item("check", j), DataGridViewCheckBoxCell).EditedFormattedValue = True AndAlso dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value = dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", j).Value Then
                                ' The current cell is cleared first because DataGridView refuses
                                ' to hide the row that holds it.
                                dgEmployeeBiometricDetails.CurrentCell = Nothing
                                dgEmployeeBiometricDetails.Rows(j).Visible = False
                            End If
                        Next
                        DeleteCount = DeleteCount + 1
                    End If
                End If
            Next
            If CheckBoxSelectedCount = 0 Then
                MessageBox.Show("Please Select At Least one User", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show(DeleteCount & " User Deleted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                eDataTransfer.RefreshData(1)
                ' The integer 1 converts to True, matching the other EnableDevice calls.
                eDataTransfer.EnableDevice(1, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each ticked row the user record is uploaded, and if the row has a slot id its template
    ''' goes into that same slot. UserCount counts successful user-record writes, so a user with
    ''' three ticked template rows is written and counted three times; template results are not
    ''' counted. A count of 0 covers both no ticked rows and ticked rows whose writes all failed.
    ''' </summary>
    Private Sub TransferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferToolStripMenuItem.Click
        Dim eResult As Boolean
        Dim objErrorObj As New ErrorObj
        Dim UserCount As Integer = 0
        Dim SelectedUserCount As Integer = 0
        Dim objfrmDeviceList As New frmDeviceList
        Dim objSourceDevice As New RecordList
        objSourceDevice.Id = objDevice.DeviceId
        objSourceDevice.Name = objDevice.DeviceSName
        objfrmDeviceList.objSourceDevice = objSourceDevice
        objfrmDeviceList.ShowDialog()
        If Not objfrmDeviceList.objDevice Is Nothing Then
            Dim objSourceDevice1 As New Device
            ' objDevice is switched to the chosen clock only so ConnectDevice reaches it, then
            ' restored below and the eDataTransfer session reconnected to the original clock.
            objSourceDevice1 = objDevice
            objDevice = New Device
            objDevice = objfrmDeviceList.objDevice
            ' If the target clock cannot be reached nothing is uploaded and no message appears,
            ' but the original clock is still restored below.
            If objDevice IsNot Nothing AndAlso ConnectDevice() Then
                For i As Integer = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
                    If CType(dgEmployeeBiometricDetails.Item("check", i), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                        objErrorObj = New ErrorObj
                        Dim Password As String = ""
                        Dim Privilege As Integer
                        If dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Normal User" Then
                            Privilege = 0
                        ElseIf dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Registant" Then
                            Privilege = 1
                        ElseIf dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Administrator" Then
                            Privilege = 2
                        ElseIf dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Super Administrator" Then
                            Privilege = 3
                        End If
                        If dgEmployeeBiometricDetails.Item("DevicePassword", i).Value = "Yes" Then
                            Password = dgEmployeeBiometricDetails.Item("EmployeePassword", i).Value
                        Else
                            Password = ""
                        End If

                        UpLoadUserInfoData(dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value, dgEmployeeBiometricDetails.Item("DeviceEmployeeName", i).Value, Password, Privilege, eResult)
                        If eResult = True Then
                            UserCount = UserCount + 1
                        End If
                        ' A DBNull slot id marks the row without a template, so only the user
                        ' record is sent for it.
                        If Not IsDBNull(dgEmployeeBiometricDetails.Item("DeviceFingerprintId", i).Value) Then
                            UpLoadFingerPrints(dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value, dgEmployeeBiometricDetails.Item("DeviceFingerprintId", i).Value, dgEmployeeBiometricDetails.Item("DeviceFingerprint", i).Value, eResult)
                        End If
                    End If
                Next
                If UserCount = 0 Then
                    MessageBox.Show("Please Select At Least one User", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show(UserCount & " User Uploaded Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    eDataTransfer.RefreshData(1)
                    eDataTransfer.EnableDevice(1, True) 'Now enable operation of device
                End If
            End If
            objDevice = objSourceDevice1
            ' Reconnecting drops the session to the target clock, so later menu actions act on the
            ' original clock again.
            ConnectDevice()
        End If

    End Sub

    ''' <summary>
    ''' Writes one template with the non-SSR call whatever the clock type, and adds one to
    ''' TransferCount only when that write succeeds.
    ''' </summary>
    Public Sub TransferUserToOtherDevice(ByVal EmployeeCodeInDevice As Integer, ByVal FID As Integer, ByVal tmpData As String, ByRef TransferCount As Integer)

        If eDataTransfer.SetUserTmpStr(1, EmployeeCodeInDevice, FID, tmpData) = True Then
            TransferCount = TransferCount + 1
        End If

        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)

    End Sub

    ''' <summary>
    ''' The name is trimmed and the user is written as enabled; the result comes back through
    ''' eResult, and the clock is refreshed after every single write.
    ''' </summary>
    Public Sub UpLoadUserInfoData(ByVal DeviceEmployeeCode As Integer, ByVal EmployeeName As String, ByVal Password As String, ByVal Privilege As Integer, ByRef eResult As Boolean)
        Application.DoEvents()
        If eDataTransfer.IsTFTMachine(1) Then
            eResult = eDataTransfer.SSR_SetUserInfo(1, DeviceEmployeeCode, Trim(EmployeeName), Password, Privilege, True)
        Else
            eResult = eDataTransfer.SetUserInfo(1, DeviceEmployeeCode, Trim(EmployeeName), Password, Privilege, True)
        End If
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)
    End Sub

    ''' <summary>
    ''' BackupNumber is the finger slot, 0 to 9 as read by DownloadUsers, so a template returns to
    ''' the slot it came from.
    ''' </summary>
    Public Sub UpLoadFingerPrints(ByVal DeviceEmployeeCode As Integer, ByVal BackupNumber As Integer, ByVal FingerPrintData As String, ByRef eResult As Boolean)
        Application.DoEvents()
        If eDataTransfer.IsTFTMachine(1) Then
            eResult = eDataTransfer.SSR_SetUserTmpStr(1, DeviceEmployeeCode, BackupNumber, FingerPrintData)
        Else
            eResult = eDataTransfer.SetUserTmpStr(1, DeviceEmployeeCode, BackupNumber, FingerPrintData)
        End If
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)
    End Sub

    ''' <summary>
    ''' Returns the result of SetStrCardNumber; the refresh and enable run whether or not it
    ''' succeeded.
    ''' </summary>
    Public Function RegisteredRFId(ByVal RFID As String) As Boolean

        RegisteredRFId = eDataTransfer.SetStrCardNumber(RFID)
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)

    End Function

    ''' <summary>
    ''' Passes 12 where DeleteUserBackupFromDevice passes the caller's slot number; DeleteStatus
    ''' reports only the delete call, not the refresh that follows.
    ''' </summary>
    Public Sub DeleteUserFromDevice(ByVal EmpCode As Integer, ByRef DeleteStatus As Boolean)
        DeleteStatus = False
        Application.DoEvents()
        If eDataTransfer.IsTFTMachine(1) Then
            Application.DoEvents()
            DeleteStatus = eDataTransfer.SSR_DeleteEnrollData(1, EmpCode, 12)
        Else
            Application.DoEvents()
            DeleteStatus = eDataTransfer.DeleteEnrollData(1, EmpCode, 1, 12)
        End If
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)
    End Sub

    ''' <summary>
    ''' Removes only the enrollment held under BackupNumber for that user, through the SSR_ call on
    ''' TFT clocks.
    ''' </summary>
    Public Sub DeleteUserBackupFromDevice(ByVal EmpCode As Integer, ByVal BackupNumber As Integer, ByRef DeleteStatus As Boolean)
        DeleteStatus = False
        Application.DoEvents()
        If eDataTransfer.IsTFTMachine(1) Then
            Application.DoEvents()
            DeleteStatus = eDataTransfer.SSR_DeleteEnrollData(1, EmpCode, BackupNumber)
        Else
            Application.DoEvents()
            DeleteStatus = eDataTransfer.DeleteEnrollData(1, EmpCode, 1, BackupNumber)
        End If
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)
    End Sub

    ''' <summary>
    ''' The new name comes from the database by the user's code on the clock; rows whose code has no
    ''' name there are skipped without notice. Password and privilege are resent from the grid
    ''' because the write sets them together with the name. SelectedUserCount counts successful
    ''' writes only, so 0 covers no ticks, no names found and failed writes alike.
    ''' </summary>
    Private Sub UpdateNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateNameToolStripMenuItem.Click
        Dim eResult As Boolean
        Dim i As Integer = 0
        Dim objErrorObj As ErrorObj
        Dim SelectedUserCount As Integer = 0
        Dim EmpName As String = ""
        Dim Password As String = ""
        Dim Privilege As Integer = 0
        While i < dgEmployeeBiometricDetails.Rows.Count
            If CType(dgEmployeeBiometricDetails.Item("check", i), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                objErrorObj = New ErrorObj
                EmpName = ""
                Password = ""
                If dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Normal User" Then
                    Privilege = 0
                ElseIf dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Registant" Then
                    Privilege = 1
                ElseIf dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Administrator" Then
                    Privilege = 2
                ElseIf dgEmployeeBiometricDetails.Item("Privilege", i).Value = "Super Administrator" Then
                    Privilege = 3
                End If
                If dgEmployeeBiometricDetails.Item("DevicePassword", i).Value = "Yes" Then
                    Password = dgEmployeeBiometricDetails.Item("EmployeePassword", i).Value
                Else
                    Password = ""
                End If

                DeviceManagement.GetEmpNameByEmpDeviceCode(dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value, EmpName, objErrorObj)

                If EmpName <> "" Then
                    UpdateNames(dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value, EmpName, Password, Privilege, eResult)
                    If eResult = True Then
                        SelectedUserCount = SelectedUserCount + 1
                    End If
                End If
            End If
            i = i + 1
        End While

        If SelectedUserCount = 0 Then
            MessageBox.Show("Please Select At Least one User", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show(SelectedUserCount & " User Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            eDataTransfer.RefreshData(1)
            eDataTransfer.EnableDevice(1, True) 'Now enable operation of device
        End If
    End Sub

    ''' <summary>
    ''' DeviceEmployeeCode arrives as a string and is converted when passed on. The name is trimmed
    ''' and all dots removed, so " Mr. X " is sent as "Mr X".
    ''' </summary>
    Public Sub UpdateNames(ByVal DeviceEmployeeCode As String, ByVal EmployeeName As String, ByVal Password As String, ByVal Privilege As Integer, ByRef eResult As Boolean)


        If eDataTransfer.IsTFTMachine(1) Then
            eResult = eDataTransfer.SSR_SetUserInfo(1, DeviceEmployeeCode, Trim(EmployeeName).Replace(".", ""), Password, Privilege, True)
        Else
            eResult = eDataTransfer.SetUserInfo(1, DeviceEmployeeCode, Trim(EmployeeName).Replace(".", ""), Password, Privilege, True)
        End If
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)

    End Sub

#End Region

End Class
