' A dialog for choosing a device and which of ten fingerprint slots to upload; it hands its
' results back through public fields rather than a return value. On load it fills the device
' dropdown. Save looks up the chosen device's details into objDevice, turns the checked
' fingerprint boxes into a comma-separated index string, copies the two option checkboxes, and
' closes. The caller must set RegisteredFingerPrintIds before the user checks a box, because every
' fingerprint checkbox handler tests against it and unchecks any slot that is not listed there.
' Close clears objDevice, so a Nothing device after the dialog closes means no upload was
' confirmed.
Imports eTimeTrackLiteLibrary
Public Class frmUploadUserFIDAndCardDetailsToDevice
    ''' <summary>
    ''' Holds full device details after a successful Save. It is set to Nothing by Close and when
    ''' the detail lookup reports an error.
    ''' </summary>
    Public objDevice As eTimeTrackLiteLibrary.Data.Master.Device
    ''' <summary>
    ''' Zero-based slot indices, each followed by a comma: checking FP1 and FP3 gives "0,2,". It is
    ''' empty when no slot is checked.
    ''' </summary>
    Public UploadedFingerPrintId As String = ""
    Public IsDeleteExistingFID As Boolean
    Public IsRegisterRFID As Boolean
    ''' <summary>
    ''' Must have a comma on both sides of every index, for example ",0,2,", because the checkbox
    ''' handlers search for ",n,".
    ''' </summary>
    Public RegisteredFingerPrintIds As String

    Private Sub frmUploadUserFIDToDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDevice()
    End Sub
    ''' <summary>
    ''' The list is bound only when the lookup returns an empty error message; otherwise the
    ''' dropdown stays empty and no message is shown.
    ''' </summary>
    Public Sub LoadDevice()
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim lstDevice As ArrayList
        lstDevice = New ArrayList
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceNamesList(lstDevice, objErr)
        If objErr.Message = "" Then
            Me.drp_Device.DataSource = lstDevice
            Me.drp_Device.ValueMember = "Id"
            Me.drp_Device.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: device lookup, then slot validation, then copying the
    ''' options. Any failure exits before Close, so the option fields are assigned only on a
    ''' confirmed save.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objDevice = New eTimeTrackLiteLibrary.Data.Master.Device
        ' SelectedValue is the device's Id, because LoadDevice binds ValueMember to "Id".
        objDevice.DeviceId = drp_Device.SelectedValue
        ' This fills the remaining device fields into objDevice by its DeviceId.
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetailsById(objDevice, objErr)
        If objErr.Message <> "" Then
            objDevice = Nothing
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        GetCheckedFPID()
        ' If no slot is checked, the dialog stays open, but objDevice already holds the looked-up
        ' device at this point.
        If UploadedFingerPrintId = "" Then
            MessageBox.Show("Please Select At Least One Finger Print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If
        IsDeleteExistingFID = chk_DelExistiningFID.Checked
        IsRegisterRFID = chk_IsRegisterRFID.Checked
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checkbox N maps to index N-1, and indices are appended in ascending order. The field is
    ''' reset first, so calling this again reflects only the current boxes.
    ''' </summary>
    Public Sub GetCheckedFPID()
        UploadedFingerPrintId = ""
        If chk_FP1.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "0,"
        End If
        If chk_FP2.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "1,"
        End If
        If CHK_FP3.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "2,"
        End If
        If CHK_FP4.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "3,"
        End If
        If CHK_FP5.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "4,"
        End If
        If chk_FP6.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "5,"
        End If
        If chk_FP7.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "6,"
        End If
        If chk_FP8.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "7,"
        End If
        If chk_FP9.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "8,"
        End If
        If chk_FP10.Checked = True Then
            UploadedFingerPrintId = UploadedFingerPrintId & "9,"
        End If

    End Sub

    ''' <summary>
    ''' Clearing objDevice lets the caller treat this close as a cancel, even if an earlier Save
    ''' attempt had already filled it.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        objDevice = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each of the ten handlers follows the same pattern and reacts only when a box becomes
    ''' checked. Unchecking the box in code raises CheckedChanged again, but Checked is then False,
    ''' so nothing repeats.
    ''' </summary>
    Private Sub chk_FP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FP1.CheckedChanged

        If chk_FP1.Checked = True Then
            ' With RegisteredFingerPrintIds = ",0,2,", FP1 finds ",0," and stays checked. With
            ' "0,2," it would be rejected, because the leading comma is missing.
            If Not (RegisteredFingerPrintIds.Contains(",0,")) Then
                MessageBox.Show("Finger Print 1 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_FP1.Checked = False
            End If
            End If
    End Sub

    Private Sub chk_FP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FP2.CheckedChanged
        If chk_FP2.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",1,")) Then
                MessageBox.Show("Finger Print 2 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_FP2.Checked = False
            End If
            End If
    End Sub

    Private Sub CHK_FP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_FP3.CheckedChanged
        If CHK_FP3.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",2,")) Then
                MessageBox.Show("Finger Print 3 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CHK_FP3.Checked = False
            End If
            End If
    End Sub

    Private Sub CHK_FP4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_FP4.CheckedChanged
        If CHK_FP4.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",3,")) Then
                MessageBox.Show("Finger Print 4 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CHK_FP4.Checked = False
            End If
            End If
    End Sub

    Private Sub CHK_FP5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_FP5.CheckedChanged
        If CHK_FP5.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",4,")) Then
                MessageBox.Show("Finger Print 5 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CHK_FP5.Checked = False
            End If
            End If
    End Sub

    ''' <summary>
    ''' FP6 corresponds to index 5, which is the same index GetCheckedFPID writes for chk_FP6.
    ''' </summary>
    Private Sub chk_FP6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FP6.CheckedChanged
        If chk_FP6.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",5,")) Then
                MessageBox.Show("Finger Print 6 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_FP6.Checked = False
            End If
            End If
    End Sub

    Private Sub chk_FP7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FP7.CheckedChanged
        If chk_FP7.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",6,")) Then
                MessageBox.Show("Finger Print 7 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_FP7.Checked = False
            End If
            End If
    End Sub

    Private Sub chk_FP8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FP8.CheckedChanged
        If chk_FP8.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",7,")) Then
                MessageBox.Show("Finger Print 8 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_FP8.Checked = False
            End If
            End If
    End Sub

    Private Sub chk_FP9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FP9.CheckedChanged
        If chk_FP9.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",8,")) Then
                MessageBox.Show("Finger Print 9 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_FP9.Checked = False
            End If
            End If
    End Sub

    ''' <summary>
    ''' The tenth box maps to index 9, the highest slot that GetCheckedFPID can produce.
    ''' </summary>
    Private Sub chk_FP10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FP10.CheckedChanged
        If chk_FP10.Checked = True Then
            If Not (RegisteredFingerPrintIds.Contains(",9,")) Then
                MessageBox.Show("Finger Print 10 is Not Exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_FP10.Checked = False
            End If
            End If
    End Sub
End Class
