Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common

''' <summary>
''' Lists the users stored in one terminal and downloads the ticked ones into the database: user id,
''' name, password, privilege, card number and fingerprint templates. frmDeviceDetails passes the
''' terminal's ConnectionType, IPAddress, CommKey, DeviceId, DeviceActivationCode and FaceDeviceType.
''' Each connection passes the device-activation check first, as the other device forms do.
''' </summary>
Public Class frmDownloadUserBio

    ''' <summary>
    ''' Any value other than "Tcp/IP" makes ConnectToActivatedDevice open the USB connection instead
    ''' of the network one.
    ''' </summary>
    Public ConnectionType As String = ""
    Public IPAddress As String = ""
    ''' <summary>
    ''' Blank or "0" is sent to the terminal as 0. Any other value must be a whole number, because
    ''' CInt throws on text such as "abc".
    ''' </summary>
    Public CommKey As String = ""
    Public DeviceId As Integer
    ''' <summary>
    ''' Compared with the activation code stored for the terminal's serial number. It is written
    ''' back against DeviceId when the two differ.
    ''' </summary>
    Public DeviceActivationCode As String = ""
    Public FaceDeviceType As String = ""

    ''' <summary>
    ''' The read runs on Shown, after the form first appears, so the connection message boxes show
    ''' over a visible form.
    ''' </summary>
    Private Sub frmDownloadUserBio_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ReadUsersFromDevice()
    End Sub

    ''' <summary>Connects and runs the activation check; False (with the message shown) when either fails.</summary>
    Private Function ConnectToActivatedDevice() As Boolean
        Dim IsConnected As Boolean
        If ConnectionType = "Tcp/IP" Then
            eDataTransfer.SetCommPassword(If(CommKey = "" Or CommKey = "0", 0, CInt(CommKey)))
            IsConnected = eDataTransfer.Connect_Net(IPAddress, 4370)
            Dim ProductCode As String = ""
            eDataTransfer.GetProductCode(1, ProductCode)
            ' A network connection whose product code differs from this fixed text is closed at
            ' once. It is then reported as failed twice: here and at the check below.
            If IsConnected And Trim(ProductCode) <> "x 2008" Then
                eDataTransfer.Disconnect()
                IsConnected = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            IsConnected = eDataTransfer.Connect_USB(1)
        End If
        If Not IsConnected Then
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Dim objError As New ErrorObj
        Dim SerialNumber As String = ""
        Dim CodeFromDb As String = ""
        Dim msgForServer As String
        ' The serial number read from the terminal keys both the metadata table sent to the
        ' service and the lookup of the stored code.
        eDataTransfer.GetSerialNumber(1, SerialNumber)
        Dim data As New DataTable("SourceTableName")
        DeviceManagement.CreateMetaDatatableForDeviceActivationService(data, SerialNumber, Main.ObjMasterSettings)
        DeviceManagement.GetActualDeviceActivationCode(SerialNumber, CodeFromDb)
        If DeviceActivationCode <> CodeFromDb Then
            Try
                Dim ds As New DeviceActivationReference.DeviceActivationCodeWebService
                ds.Timeout = 10000
                msgForServer = ds.CheckForDeviceActivationCode(data, DeviceActivationCode)
                ' The form's code is stored against DeviceId only when it is non-empty.
                If DeviceActivationCode <> "" Then DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, DeviceActivationCode, objError)
            Catch ex As Exception
                ' Setting a message here makes the check below refuse the connection whenever the
                ' codes differ.
                msgForServer = "Activation service unavailable"
            End Try
        Else
            msgForServer = "Already exists in DB"
        End If
        ' As in the other device forms: a reply passes only when the code matches the stored one.
        If msgForServer <> "" And DeviceActivationCode <> CodeFromDb Then
            ' The connection opened above is closed before returning False, so callers only have
            ' to disconnect after a True result.
            eDataTransfer.Disconnect()
            MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    ''' <summary>Reads the next user of the terminal; False after the last one.</summary>
    Private Function NextUser(ByVal IsTFT As Boolean, ByRef EnrollNumber As String, ByRef Name As String, ByRef Password As String, ByRef Privilege As Integer) As Boolean
        Dim Enabled As Boolean
        ' TFT terminals give the enroll number as text. Other terminals give an integer, which is
        ' converted to text so both paths compare the same way.
        If IsTFT Then Return eDataTransfer.SSR_GetAllUserInfo(1, EnrollNumber, Name, Password, Privilege, Enabled)
        Dim Number As Integer
        If Not eDataTransfer.GetAllUserInfo(1, Number, Name, Password, Privilege, Enabled) Then Return False
        EnrollNumber = CStr(Number)
        Return True
    End Function

    Public Sub ReadUsersFromDevice()
        ' Clearing first stops a second read from adding the same users twice.
        dg_DeviceUsers.Rows.Clear()
        If ConnectToActivatedDevice() Then
            Dim IsTFT As Boolean = eDataTransfer.IsTFTMachine(1)
            Dim EnrollNumber As String = "", Name As String = "", Password As String = "", Privilege As Integer
            eDataTransfer.ReadAllUserID(1)
            While NextUser(IsTFT, EnrollNumber, Name, Password, Privilege)
                Dim CardNumber As String = ""
                ' No user is passed, so this reads the card of the user that NextUser just
                ' returned.
                eDataTransfer.GetStrCardNumber(CardNumber)
                ' Each row starts ticked. Its cells follow the grid's column order: check, id,
                ' name, privilege, card.
                dg_DeviceUsers.Rows.Add(True, EnrollNumber, Name, Privilege, CardNumber)
            End While
            eDataTransfer.Disconnect()
        End If
        ' When the connection fails the grid stays empty and the count reads 0.
        lbl_TotalRecords.Text = "Total Records :  " & dg_DeviceUsers.Rows.Count
    End Sub

    Private Sub btn_Download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Download.Click
        Dim Selected As New List(Of String)
        For Each Row As DataGridViewRow In dg_DeviceUsers.Rows
            ' EditedFormattedValue also counts a checkbox the user is still editing.
            If CBool(Row.Cells("check").EditedFormattedValue) Then Selected.Add(CStr(Row.Cells("DeviceEmployeeCode").Value))
        Next
        If Selected.Count = 0 Then
            MessageBox.Show("Please check atleast 1 user", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' The device is reached only after at least one user is ticked.
        If Not ConnectToActivatedDevice() Then Return
        btn_Download.Enabled = False
        ProgressBar_Calculate.Value = 0
        Dim FpVersion As String = ""
        eDataTransfer.GetSysOption(1, "~ZKFPVersion", FpVersion)
        ' Any answer other than "10", including an empty one, is saved as version "9".
        If FpVersion <> "10" Then FpVersion = "9"
        Dim IsTFT As Boolean = eDataTransfer.IsTFTMachine(1)
        Dim SavedUserCount, CardCount, FingerprintCount As Integer
        Dim EnrollNumber As String = "", Name As String = "", Password As String = "", Privilege As Integer
        Dim objError As New ErrorObj
        eDataTransfer.ReadAllUserID(1)
        ' Templates are loaded once here. The per-finger reads below then take them user by user.
        eDataTransfer.ReadAllTemplate(1)
        While NextUser(IsTFT, EnrollNumber, Name, Password, Privilege)
            ' The match is on exact text. A ticked code that the terminal no longer lists is never
            ' saved.
            If Not Selected.Contains(EnrollNumber) Then Continue While
            Dim CardNumber As String = ""
            eDataTransfer.GetStrCardNumber(CardNumber)
            ' A blank card and the card "0" are both left out of the count.
            If CardNumber <> "" And CardNumber <> "0" Then CardCount += 1
            Dim Group As Integer = eDataTransfer.AccGroup
            Dim FingerPrint As New ArrayList, FingerPrintNumber As New ArrayList
            ' Fingers 0 to 9 are tried. FingerPrint and FingerPrintNumber gain entries together,
            ' so position k of each belongs to the same finger.
            For Finger As Integer = 0 To 9
                Dim Template As String = "", Size As Integer = 0, Flag As Integer = 0
                Dim Found As Boolean
                If IsTFT Then
                    Found = eDataTransfer.GetUserTmpExStr(1, EnrollNumber, Finger, Flag, Template, Size)
                Else
                    Found = eDataTransfer.GetUserTmpStr(1, CInt(EnrollNumber), Finger, Template, Size)
                End If
                If Found Then
                    FingerPrint.Add(Template)
                    FingerPrintNumber.Add(Finger)
                End If
            Next
            FingerprintCount += FingerPrint.Count
            Dim EmployeeId As Integer = 0, ReturnEmployeeId As Integer = 0
            Dim DevicePrivilege As Integer = Privilege
            ' EmployeeId comes back by reference. The device code, name and privilege go in with
            ' it.
            EmployeeManagement.getEmployeeIdbyDeviceCode(EnrollNumber, Main.objLoginUser.UserId, EmployeeId, objError, DevicePrivilege, Name, ReturnEmployeeId)
            DeviceManagement.SaveEmployeeBio(EmployeeId, Password, CardNumber, Group, FingerPrint, "", FpVersion, objError, FingerPrintNumber, "0", -1)
            DeviceManagement.SaveEmployeePrivilege(EmployeeId, Privilege.ToString(), objError)
            SavedUserCount += 1
            ' Selected.Count is at least 1 by this point. Example: the 3rd of 4 ticked users gives
            ' 75.
            ProgressBar_Calculate.Value = Math.Min(100, CInt(100 * SavedUserCount / Selected.Count))
            ' DoEvents repaints the progress bar. Because the button was disabled above, a click
            ' cannot start a second download meanwhile.
            Application.DoEvents()
        End While
        ' The terminal is re-enabled before the disconnect.
        eDataTransfer.EnableDevice(1, True)
        eDataTransfer.Disconnect()
        btn_Download.Enabled = True
        ' One ErrorObj is shared by every save, and its message is checked only once, after the
        ' whole loop.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        MessageBox.Show("Download Stats: " & vbCrLf & vbCrLf & "Users: " & SavedUserCount & vbCrLf & "Cards: " & CardCount & vbCrLf & "Fingerprints: " & FingerprintCount & vbCrLf, "Download Stats")
    End Sub

    Private Sub chk_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        For Each Row As DataGridViewRow In dg_DeviceUsers.Rows
            ' This writes the value to every row, not to the visible rows alone.
            Row.Cells("check").Value = chk_All.Checked
        Next
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
