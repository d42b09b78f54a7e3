''' <summary>
''' Lists employee records read from a biometric device in a grid and acts on the rows whose "check"
''' box is ticked. It can delete those users from the device, send their fingerprint, password or
''' card data to the database, or change their privilege on the device. The caller sets
''' objEmployeeInDeviceDataView, IpAddress, ConnectionType and CompanyId before showing the form,
''' and Load binds the view to the grid. Each action creates its own device control, adds it to the
''' form and connects through ConnectDevice. It then walks every grid row and ends by passing the
''' control to RemoveEdataTransferControl.
''' </summary>
Public Class frmEmployeesInDevice

    ''' <summary>
    ''' Bound to the grid only on Load, so it must be assigned before the form is shown; assigning
    ''' it afterwards does not rebind the grid.
    ''' </summary>
    Public objEmployeeInDeviceDataView As DataView

    '--------------------------- Local Data----------------------------------------
    Public IpAddress As String = ""
    Public ConnectionType As String = ""
    ''' <summary>
    ''' Copied onto every record that SynchronizeToServer sends to the database.
    ''' </summary>
    Public CompanyId As Integer
    '--------------------------------Ands--------------------------------
    Private Sub frmEmployeesInDevice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.dgEmployeeBiometricDetails.DataSource = Me.objEmployeeInDeviceDataView
    End Sub
    ''' <summary>
    ''' Copies the header check box state onto every row's "check" cell.
    ''' </summary>
    Private Sub chk_AllUsers_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_All.CheckedChanged

        If chk_All.Checked Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If

    End Sub

    ''' <summary>
    ''' Addresses cells by the column name "check", so the grid needs a column with that name. On an
    ''' empty grid the loop runs zero times.
    ''' </summary>
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        Dim i As Integer
        For i = 0 To Me.dgEmployeeBiometricDetails.Rows.Count - 1
            Me.dgEmployeeBiometricDetails("check", i).Value = status
        Next
    End Sub


    Private Sub btn_Delete_Click(sender As System.Object, e As System.EventArgs) Handles btn_Delete.Click
        ' The device control is created only after Yes; on No nothing is connected.
        If MessageBox.Show("Are you sure to delete the users.", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim keyCode As String = ""
            Dim IsSecseed As Boolean = False
            Dim i As Integer = 0
            Dim eDataTransfer As New Axzkemkeeper.AxCZKEM
            ' Added to the form's Controls before connecting; RemoveEdataTransferControl removes
            ' it again at the end.
            Me.Controls.Add(eDataTransfer)
            If ConnectDevice(eDataTransfer, ConnectionType, IpAddress) Then

                Dim n As Integer
                For n = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
                    Try
                        ' EditedFormattedValue reads the box as it is currently shown, so it
                        ' includes a tick the user has not yet committed by leaving the cell.
                        If DirectCast(dgEmployeeBiometricDetails.Item("check", n), System.Windows.Forms.DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                            keyCode = dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", n).Value

                            Application.DoEvents()
                            ' Chooses the call by device type. SSR_DeleteEnrollData takes the code
                            ' as text, but DeleteEnrollData converts it with CInt, so a
                            ' non-numeric code throws there and the Catch skips that row.
                            If eDataTransfer.IsTFTMachine(1) Then
                                Application.DoEvents()
                                IsSecseed = eDataTransfer.SSR_DeleteEnrollData(1, keyCode, 12)
                            Else
                                Application.DoEvents()
                                IsSecseed = eDataTransfer.DeleteEnrollData(1, CInt(keyCode), 1, 12)
                            End If

                            ' i counts only rows the device reports as deleted; for example, 5
                            ' ticked rows with 1 failure shows "4 Users deleted successfully."
                            If IsSecseed Then
                                i = i + 1

                            End If
                            ' Runs for every ticked row, whether or not the delete succeeded.
                            eDataTransfer.RefreshData(1)
                        End If

                    Catch ex As Exception

                    End Try

                Next
                MessageBox.Show(i & " Users deleted successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
            ' Runs whether or not the connection succeeded, so a failed connect still ends with
            ' Disconnect and removal of the control.
            RemoveEdataTransferControl(eDataTransfer)
        End If

    End Sub

    Private Sub btn_SyncToServer_Click(sender As System.Object, e As System.EventArgs) Handles btn_SyncToServer.Click
        SynchronizeToServer()
    End Sub

    ''' <summary>
    ''' Builds an EmployeeBio record for each ticked row and hands it to
    ''' DeviceManagement.AddEmployeeBio. The first error message from that call stops the loop, so
    ''' later rows are not sent.
    ''' </summary>
    Sub SynchronizeToServer()
        Dim eDataTransfer As New Axzkemkeeper.AxCZKEM
        Me.Controls.Add(eDataTransfer)
        If ConnectDevice(eDataTransfer, ConnectionType, IpAddress) Then
            Dim i As Integer
            Dim Valid As Integer = 0
            Dim RecordCount As Integer = 0

            For i = 0 To Me.dgEmployeeBiometricDetails.Rows.Count - 1
                Try
                    If DirectCast(dgEmployeeBiometricDetails.Item("check", i), System.Windows.Forms.DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                        Valid = Valid + 1
                        Dim UserId As String = ""
                        Dim Password As String = ""
                        Dim CardNumber As String = ""
                        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                        Dim objBioData As New eTimeTrackLiteLibrary.Data.Master.EmployeeBio
                        objBioData.EmployeeCodeInDevice = dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value
                        ' GetSDKVersion fills BioVersion through its argument.
                        eDataTransfer.GetSDKVersion(objBioData.BioVersion)
                        objBioData.CompanyId = CompanyId

                        ' Each row sends only one kind of credential, tested in this order:
                        ' fingerprint, then password, then card. A row where all three are null
                        ' sends a record with BioType and Bio as the new object holds them.
                        If Not IsDBNull(dgEmployeeBiometricDetails.Item("DeviceFingerprint", i).Value) Then
                            objBioData.BioId = dgEmployeeBiometricDetails.Item("DeviceFingerprintId", i).Value
                            objBioData.Bio = dgEmployeeBiometricDetails.Item("DeviceFingerprint", i).Value
                            objBioData.BioType = "FingerPrint"
                        ElseIf Not IsDBNull(dgEmployeeBiometricDetails.Item("EmployeePassword", i).Value) Then
                            objBioData.Bio = ""
                            objBioData.BioType = "Password"
                            Password = dgEmployeeBiometricDetails.Item("EmployeePassword", i).Value
                        ElseIf Not IsDBNull(dgEmployeeBiometricDetails.Item("CardNumber", i).Value) Then
                            objBioData.Bio = ""
                            objBioData.BioType = "Card"
                            CardNumber = dgEmployeeBiometricDetails.Item("CardNumber", i).Value
                        End If

                        ' Maps the grid's privilege text to values 0 to 3. Any other text leaves
                        ' Privilege at its Integer default of 0.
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

                        ' Password and CardNumber stay empty unless set above. UserId starts
                        ' empty, and the SetUserInfo call below runs only if UserId is no longer
                        ' empty after this call.
                        eTimeTrackLiteLibrary.Manage.DeviceManagement.AddEmployeeBio(objBioData, Password, CardNumber, UserId, objErrorObj)

                        If objErrorObj.Message <> "" Then
                            MessageBox.Show(objErrorObj.Message)
                            RemoveEdataTransferControl(eDataTransfer)
                            Exit Sub
                        Else
                            If UserId <> "" Then
                                ' Writes the user back to the device with UserId, Password and the
                                ' mapped Privilege. CInt on EmployeeCodeInDevice throws for a
                                ' non-numeric code, and the Catch below reports it.
                                eDataTransfer.SetUserInfo(1, CInt(objBioData.EmployeeCodeInDevice), UserId, Password, Privilege, True)
                            End If

                        End If

                        RecordCount = RecordCount + 1
                    End If
                Catch ex As Exception
                    ' A row that throws is shown with its device code, and the loop carries on
                    ' with the next row.
                    MessageBox.Show(dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value & ": " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next

            ' Valid counts the checked rows and RecordCount those sent. A row that threw was
            ' reported above and is left out of RecordCount.
            If Valid = 0 Then

                ' Valid is tested only after the loop. With no ticked rows the device is still
                ' connected, then released without anything being sent.
                MessageBox.Show("Please Select At Least one User", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                RemoveEdataTransferControl(eDataTransfer)
                Exit Sub
            End If
            MessageBox.Show(RecordCount & " Finger prints Template Send to Database Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The refresh runs before the control is disconnected and removed; on this path only,
            ' the count message is shown first.
            eDataTransfer.RefreshData(1)
            RemoveEdataTransferControl(eDataTransfer)
        End If
    End Sub

    ''' <summary>
    ''' Shows frmUpdatePrivilege modally. If PrivilegeName is empty after the dialog closes, no
    ''' device control is created.
    ''' </summary>
    Private Sub btn_SetPrivilege_Click(sender As System.Object, e As System.EventArgs) Handles btn_SetPrivilege.Click

        Dim keyCode As String = ""
        Dim objFrmUpdatePrivilege As New frmUpdatePrivilege
        objFrmUpdatePrivilege.ShowDialog()
        If objFrmUpdatePrivilege.PrivilegeName <> "" Then

            Dim eDataTransfer As New Axzkemkeeper.AxCZKEM
            Me.Controls.Add(eDataTransfer)

            If ConnectDevice(eDataTransfer, ConnectionType, IpAddress) Then
                Dim i As Integer
                Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                Dim ReturnedClick As Integer
                Dim Valid As Integer = 0
                For i = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
                    Try
                        If DirectCast(dgEmployeeBiometricDetails.Item("check", i), System.Windows.Forms.DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                            keyCode = dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value
                            ' The grid cell takes the new privilege name before the device call,
                            ' so the grid changes even if that call throws.
                            dgEmployeeBiometricDetails.Item("Privilege", i).Value = objFrmUpdatePrivilege.PrivilegeName

                            ReturnedClick = 0
                            ' Passes the dialog's PrivilegId for this user. Valid counts every
                            ' ticked row that gets past this call without throwing, whatever value
                            ' it returns.
                            ReturnedClick = eDataTransfer.ModifyPrivilege(1, CInt(keyCode), 1, 12, objFrmUpdatePrivilege.PrivilegId)
                            eDataTransfer.RefreshData(1)
                            Valid = Valid + 1

                        End If
                    Catch ex As Exception
                        MessageBox.Show(keyCode & ": " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                Next
                If Valid = 0 Then
                    MessageBox.Show("Please Select At Least one User", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Else
                    MessageBox.Show(Valid & " User Privilege Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            ' Runs after both a successful and a failed connect.
            RemoveEdataTransferControl(eDataTransfer)
        End If
    End Sub


    ''' <summary>
    ''' Only "Tcp/IP" is handled, by calling Connect_Net with IpAddress and the fixed port 4370. Any
    ''' other type returns False without calling the device.
    ''' </summary>
    Public Function ConnectDevice(ByVal eDataTransfer As Axzkemkeeper.AxCZKEM, ConnectionType As String, IpAddress As String) As Boolean
        Dim IsConnected As Boolean = False

        If ConnectionType = "Tcp/IP" Then
            IsConnected = eDataTransfer.Connect_Net(IpAddress, 4370)
        End If
        Return IsConnected
    End Function
    ''' <summary>
    ''' Calls Disconnect even when the connect attempt failed, then removes the control from the
    ''' form.
    ''' </summary>
    Public Sub RemoveEdataTransferControl(ByVal eDataTransfer As Axzkemkeeper.AxCZKEM)
        eDataTransfer.Disconnect()
        Me.Controls.Remove(eDataTransfer)
    End Sub
    Private Sub UpdateNameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdateNameToolStripMenuItem.Click

    End Sub

    Private Sub TransferToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TransferToolStripMenuItem.Click

    End Sub
End Class
