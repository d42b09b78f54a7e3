' Shows one employee's stored fingerprint slots, RFID card number and group, and lets the user
' register, clear or upload fingerprints and edit the card and group. The caller sets EmpName,
' EmpCode and EmpId before showing the form. Load copies the code and name into labels, and later
' fingerprint calls read the code back from lbl_EmpCode. Fingerprint data comes from
' Manage.DeviceManagement as two parallel comma-separated strings, templates and finger IDs, for
' the version chosen in cmVersion. LoadFingerPrints marks the matching picture boxes, and the
' register, clear and version-change handlers end by calling it again, while UploadFp reads the
' data fresh and sends the user, card and chosen fingers to a device through frmUsersInDevice.
Imports eTimeTrackLiteLibrary
Imports System.Runtime.InteropServices
Imports System.IO

Public Class frmEmployeeBiometricsDetails

    ''' <summary>
    ''' Must be assigned before the form is shown, since Load copies EmpName and EmpCode into the
    ''' labels.
    ''' </summary>
    Public EmpName As String
    Public EmpCode As String
    ''' <summary>
    ''' EmpId keys the RFID, group, card and fingerprint-delete calls, while fingerprint lookups go
    ''' by the employee code.
    ''' </summary>
    Public EmpId As Integer

    ''' <summary>
    ''' Comma-separated 0-based finger IDs from the last LoadFingerPrints call, parallel to
    ''' EmployeeFp. Both are reset to empty at the start of each load, so they stay blank after a
    ''' failed lookup.
    ''' </summary>
    Dim EmployeeFpId As String = ""
    Dim EmployeeFp As String = ""

    Private Sub frmEmployeeBiometricsDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbl_EmpCode.Text = EmpCode
        lbl_EmpName.Text = EmpName
        ' Setting the index raises SelectedIndexChanged when it changes, which also runs
        ' LoadFingerPrints for that version before the explicit call below.
        cmVersion.SelectedIndex = 0
        LoadFingerPrints()
        LoadRFIDAndGroupDetails()

    End Sub

    ''' <summary>
    ''' Resets every box to the empty image first, so fingers removed since the last load do not
    ''' stay marked, then marks each finger ID returned for the selected version.
    ''' </summary>
    Public Function LoadFingerPrints() As Boolean
        EmployeeFp = ""
        EmployeeFpId = ""
        ClearPictureBoxes("1,2,3,4,5,6,7,8,9,10")

        Dim errObj As New Data.Common.ErrorObj
        Dim bytes As New MemoryStream

        Manage.DeviceManagement.GetEmpFPByEmpDeviceCode(lbl_EmpCode.Text, EmployeeFp, EmployeeFpId, errObj, cmVersion.Text)
        ' On a failed lookup the boxes stay empty and both fields stay blank.
        If errObj.Message <> "" Then
            MessageBox.Show(errObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If
        ' Both lists must be non-empty. The templates themselves are not drawn: each known ID only
        ' swaps in the generic FingerPrint.jpg and sets Tag to "Image".
        If EmployeeFp <> "" And EmployeeFpId <> "" Then
            Dim Templates() As String = EmployeeFp.Split(",")
            Dim FIDS() As String = EmployeeFpId.Split(",")
            Dim Counter As Integer
            For Each FID As String In FIDS

                ' IDs are 0-based while the boxes are numbered from 1, so ID "0" fills pcbx_FID_1
                ' and "9" fills pcbx_FID_10. Any other text matches no branch and is ignored.
                If FID = CStr(0) Then
                    ReleaseImage(pcbx_FID_1)
                    pcbx_FID_1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_1.Tag = "Image"
                ElseIf FID = CStr(1) Then
                    ReleaseImage(pcbx_FID_2)
                    pcbx_FID_2.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_2.Tag = "Image"
                ElseIf FID = CStr(2) Then
                    ReleaseImage(pcbx_FID_3)
                    pcbx_FID_3.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_3.Tag = "Image"
                ElseIf FID = CStr(3) Then
                    ReleaseImage(pcbx_FID_4)
                    pcbx_FID_4.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_4.Tag = "Image"
                ElseIf FID = CStr(4) Then
                    ReleaseImage(pcbx_FID_5)
                    pcbx_FID_5.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_5.Tag = "Image"
                ElseIf FID = CStr(5) Then
                    ReleaseImage(pcbx_FID_6)
                    pcbx_FID_6.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_6.Tag = "Image"
                ElseIf FID = CStr(6) Then
                    ReleaseImage(pcbx_FID_7)
                    pcbx_FID_7.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_7.Tag = "Image"
                ElseIf FID = CStr(7) Then
                    ReleaseImage(pcbx_FID_8)
                    pcbx_FID_8.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_8.Tag = "Image"
                ElseIf FID = CStr(8) Then
                    ReleaseImage(pcbx_FID_9)
                    pcbx_FID_9.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_9.Tag = "Image"
                ElseIf FID = CStr(9) Then
                    ReleaseImage(pcbx_FID_10)
                    pcbx_FID_10.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\FingerPrint.jpg")
                    pcbx_FID_10.Tag = "Image"
                End If
            Next
        End If

    End Function

    Public Sub LoadRFIDAndGroupDetails()
        Dim CardNo As String = ""
        Dim Group As String = ""
        Dim errObj As New Data.Common.ErrorObj
        ' Errors are not shown here; on failure the card box and group keep their current values.
        Manage.DeviceManagement.GetEmpRFIDAndGroupByEmpId(EmpId, CardNo, Group, errObj)
        If errObj.Message = "" Then
            txt_CardNo.Text = CardNo
            drp_Group.SelectedItem = Group
        End If
    End Sub

    Private Sub btn_RegNewFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RegNewFP.Click
        Dim frmObj As New frmRegisterNewFingerPrint
        With frmObj
            .EmpName = lbl_EmpName.Text
            .EmpCode = lbl_EmpCode.Text
            .EmployeeId = EmpId
            ' Prefixes the ID list with a comma, so IDs "0,3" reach the register form as ",0,3".
            ' The test is on the template string, so an empty template list sends an empty list.
            If EmployeeFp <> "" Then
                .ExistsRegisterFID = "," & EmployeeFpId
            Else
                .ExistsRegisterFID = ""
            End If
            .ShowDialog()
            Dim RegisteredFID As Integer = .RegisteredFID

            ' A value of -1 after the dialog closes means nothing was registered, so the boxes are
            ' only reloaded when a finger was added.
            If RegisteredFID <> -1 Then
                LoadFingerPrints()
            End If
        End With

    End Sub

    Private Sub btn_ClearFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClearFP.Click
        Dim ErrObj As New Data.Common.ErrorObj

        ' Removes all of this employee's fingerprints by EmpId; the reload then shows all ten
        ' boxes empty.
        Manage.DeviceManagement.DeleteEmployeeFpByEmployeeId(EmpId, ErrObj)

        If ErrObj.Message <> "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        LoadFingerPrints()
    End Sub


    Private Sub btn_UploadEmployeeToDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UploadFp()

    End Sub
    ''' <summary>
    ''' These locals shadow the form fields, so the upload reads the templates fresh for the
    ''' selected version and leaves the displayed state untouched.
    ''' </summary>
    Public Sub UploadFp()
        Dim EmployeeFp As String = ""
        Dim EmployeeFpId As String = ""
        Dim ErrObj As Object = New Data.Common.ErrorObj
        Dim objDevice As Data.Master.Device
        Manage.DeviceManagement.GetEmpFPByEmpDeviceCode(lbl_EmpCode.Text, EmployeeFp, EmployeeFpId, ErrObj, cmVersion.Text)
        If ErrObj.Message <> "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim frmObj As New frmUploadUserFIDAndCardDetailsToDevice
        Dim ErrorObj As Object = New Data.Common.ErrorObj

        Dim ChkStatus As Boolean = False
        Dim UploadedFIDS As String = ""

        ' Uses the same leading-comma list format as the register form.
        frmObj.RegisteredFingerPrintIds = "," & EmployeeFpId
        frmObj.ShowDialog()
        objDevice = New Data.Master.Device
        Dim IsDeleteExistingFID As Boolean = frmObj.IsDeleteExistingFID
        Dim IsRegisterRFID As Boolean = frmObj.IsRegisterRFID

        ' A Nothing device means the dialog closed without choosing one, and nothing is sent.
        If Not frmObj.objDevice Is Nothing Then
            objDevice = frmObj.objDevice
            ' Wrapping the IDs in commas lets each be matched as ",ID,", so "1" never matches
            ' inside "11". A returned list such as "0,3," gives ",0,3,".
            UploadedFIDS = "," & frmObj.UploadedFingerPrintId
            Dim FrmUsers As New frmUsersInDevice

            ' ConnectDevice must succeed before any delete, card or user call is made through this
            ' instance.
            If FrmUsers.ConnectDevice Then
                Dim ObjEmpDeviceUser As New Data.Master.DeviceUser
                Dim Priv_Int As Integer
                Manage.DeviceManagement.GetEmpDetailsByEmpCode(lbl_EmpCode.Text, ObjEmpDeviceUser, ErrorObj)
                If ErrorObj.Message <> "" Then
                    MessageBox.Show(ErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Maps the stored privilege name to the numeric level passed to
                ' UpLoadUserInfoData. Any other name leaves Priv_Int at its default 0, the same as
                ' "Normal User".
                If ObjEmpDeviceUser.Privilege = "Normal User" Then
                    Priv_Int = 0
                ElseIf ObjEmpDeviceUser.Privilege = "Registant" Then
                    Priv_Int = 1
                ElseIf ObjEmpDeviceUser.Privilege = "Administrator" Then
                    Priv_Int = 2
                ElseIf ObjEmpDeviceUser.Privilege = "Super Administrator" Then
                    Priv_Int = 3
                End If


                ' Existing copies of the chosen fingers are deleted from the device before the new
                ' templates are written.
                If IsDeleteExistingFID Then
                    Dim UploadedFIDSIDS() As String = UploadedFIDS.Split(",")
                    ' ",0,3," splits into "", "0", "3", "", so indexes 1 to Length-2 (here 1 to 2)
                    ' cover just the IDs and skip the empty ends.
                    For IDSIndex As Integer = 1 To UploadedFIDSIDS.Length - 2
                        FrmUsers.DeleteUserBackupFromDevice(lbl_EmpCode.Text, UploadedFIDSIDS(IDSIndex), ChkStatus)
                    Next
                End If

                If IsRegisterRFID Then
                    ' The card number sent is the trimmed text box value as it currently stands on
                    ' the form.
                    If FrmUsers.RegisteredRFId(Trim(txt_CardNo.Text)) Then
                        MessageBox.Show("RFID Card " & Trim(txt_CardNo.Text) & " Uploaded Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Unable To Upload The RFID Card " & Trim(txt_CardNo.Text), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

                ' The user record is written before its fingerprints. Dots are stripped from the
                ' trimmed user name.
                FrmUsers.UpLoadUserInfoData(lbl_EmpCode.Text, Trim(ObjEmpDeviceUser.UserName).Replace(".", ""), "", Priv_Int, ChkStatus)

                If EmployeeFpId <> "" Then
                    Dim Templates() As String = EmployeeFp.Split(",")
                    Dim FIDS() As String = EmployeeFpId.Split(",")
                    Dim Counter As Integer
                    ' Counter pairs each finger ID with the template at the same position, so both
                    ' lists must be in the same order and of equal length.
                    For Counter = 0 To FIDS.Length - 1
                        Dim FID As String = FIDS(Counter)
                        ' Only fingers chosen in the upload dialog are sent.
                        If UploadedFIDS.Contains("," & FID & ",") Then
                            FrmUsers.UpLoadFingerPrints(ObjEmpDeviceUser.UserPin, FID, Templates(Counter), ChkStatus)

                            If ChkStatus = True Then
                                ' Because + binds tighter than &, FID + 1 is numeric, so ID "3"
                                ' shows as finger number 4, matching the 1-based box numbering.
                                MessageBox.Show("User " & lbl_EmpCode.Text & " With Finger Print Number " & FID + 1 & " Uploaded Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Else
                                MessageBox.Show("Unable To Upload The User " & lbl_EmpCode.Text & " with Finger Print Number " & FID + 1, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    Next
                Else
                    MessageBox.Show("No FID Exists For Employee " & lbl_EmpCode.Text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Unable to Connect the Device", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_CardNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CardNo.Click
        Dim FrmObj As New frmEmployeeCardRegistration
        ' Opens the card dialog at the cursor. The text box keeps its old value when the dialog
        ' returns an empty card number.
        FrmObj.Location = MousePosition
        FrmObj.EmployeeId = EmpId
        FrmObj.CardNo = txt_CardNo.Text
        FrmObj.ShowDialog()
        If FrmObj.CardNo <> "" Then
            txt_CardNo.Text = FrmObj.CardNo
        End If
    End Sub
    ''' <summary>
    ''' Takes 1-based box numbers as a comma-separated string, such as the full "1,...,10" from
    ''' LoadFingerPrints, and resets each box to No FingerPrint.bmp with an empty Tag. CInt throws
    ''' on a non-numeric entry, and numbers outside 1 to 10 are skipped.
    ''' </summary>
    Sub ClearPictureBoxes(ByVal FingerPrintsNumber As String)
        Dim FIDS() As String = FingerPrintsNumber.Split(",")
        Dim Counter As Integer
        For Each FID As String In FIDS

            Select Case CInt(FID)
                Case 1
                    ReleaseImage(pcbx_FID_1)
                    pcbx_FID_1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_1.Tag = ""
                Case 2
                    ReleaseImage(pcbx_FID_2)
                    pcbx_FID_2.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_2.Tag = ""
                Case 3
                    ReleaseImage(pcbx_FID_3)
                    pcbx_FID_3.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_3.Tag = ""
                Case 4
                    ReleaseImage(pcbx_FID_4)
                    pcbx_FID_4.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_4.Tag = ""
                Case 5
                    ReleaseImage(pcbx_FID_5)
                    pcbx_FID_5.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_5.Tag = ""
                Case 6
                    ReleaseImage(pcbx_FID_6)
                    pcbx_FID_6.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_6.Tag = ""
                Case 7
                    ReleaseImage(pcbx_FID_7)
                    pcbx_FID_7.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_7.Tag = ""
                Case 8
                    ReleaseImage(pcbx_FID_8)
                    pcbx_FID_8.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_8.Tag = ""
                Case 9
                    ReleaseImage(pcbx_FID_9)
                    pcbx_FID_9.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_9.Tag = ""
                Case 10
                    ReleaseImage(pcbx_FID_10)
                    pcbx_FID_10.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "\No FingerPrint.bmp")
                    pcbx_FID_10.Tag = ""
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Image.FromFile keeps its file open until the image is disposed. Detaching first means the
    ''' box never paints a disposed image, and disposing keeps repeated reloads from piling up
    ''' earlier images.
    ''' </summary>
    Private Sub ReleaseImage(ByVal box As PictureBox)
        Dim oldImage As Image = box.Image
        box.Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' The button text holds the mode. "Edit" unlocks drp_Group and becomes "Save", while Save
    ''' writes the selected item by EmpId. The list is relocked only on success, so a failed save
    ''' leaves it editable for another try.
    ''' </summary>
    Private Sub btn_GroupEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GroupEdit.Click
        If btn_GroupEdit.Text = "Edit" Then
            drp_Group.Enabled = True
            btn_GroupEdit.Text = "Save"
        Else
            Dim ErrObj As New Data.Common.ErrorObj
            Manage.DeviceManagement.UpdateEmployeeGroupById(EmpId, drp_Group.SelectedItem, ErrObj)
            If ErrObj.Message <> "" Then
                MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            drp_Group.Enabled = False
            btn_GroupEdit.Text = "Edit"
        End If
    End Sub

    ''' <summary>
    ''' Fingerprint lookups take the version text, so changing the version reloads the boxes for it.
    ''' </summary>
    Private Sub cmVersion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmVersion.SelectedIndexChanged
        LoadFingerPrints()
    End Sub
End Class
