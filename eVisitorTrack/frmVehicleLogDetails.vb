' A Windows Forms dialog that creates or edits a single vehicle log entry. On load it binds the
' purpose and gate lookup lists. If objVehicleLogs.VehicleLogId is nonzero, it fills the controls
' from the stored log; otherwise it opens in add mode. Child dialogs pick the vehicle and the
' concerned employee, and they fill VehicleId, EmployeeId and the related text boxes. Both Save
' and Generate Badge go through SaveVehicleLog, which copies the controls into objVehicleLogs and
' then adds or updates the record. Isdirty tells the caller that at least one save succeeded.
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmVehicleLogDetails
    ''' <summary>
    ''' The caller sets VehicleLogId on this object before showing the form, and a nonzero id
    ''' selects edit mode. The employee picker also writes company, department and name straight
    ''' into this object, and they are stored on the next save.
    ''' </summary>
    Public objVehicleLogs As New eTimeTrackLiteLibrary.Data.Master.VehicleLogs
    ''' <summary>
    ''' Set to True only after a successful save, so the caller can check it after the dialog closes
    ''' to decide whether to refresh.
    ''' </summary>
    Public Isdirty As Boolean
    ''' <summary>
    ''' Filled by either vehicle picker or by a loaded log, then copied into the log on save. It
    ''' stays 0 in add mode until a vehicle is picked.
    ''' </summary>
    Public VehicleId As Integer
    Public EmployeeId As Integer
    Private Sub frmVehicleLogDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are bound before any log is loaded, so the values assigned from a stored log
        ' land on populated lists.
        LoadPurpose()
        LoadGateNumber()
        ' This default is overwritten by the stored status in edit mode.
        drp_Status.Text = "Arrived"
        ' The button caption set here later decides which success message btn_Save_Click shows.
        If objVehicleLogs.VehicleLogId <> 0 Then
            LoadVehicleLogDeatils()
            btn_Save.Text = "Update"
        Else
            btn_Save.Text = "Add"
            drp_VehicleType.Text = "None"
        End If
    End Sub

    Private Sub lnk_NewVehicle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_NewVehicle.LinkClicked

        Dim ObjVehicleDetails As New frmVehicleDetails
        ObjVehicleDetails.Owner = Me
        ObjVehicleDetails.objVehicle.VehicleId = 0
        ObjVehicleDetails.ShowDialog()
        ' The vehicle fields are copied back only when the child reports a save. Cancelling keeps
        ' the current vehicle selection.
        If ObjVehicleDetails.Isdirty Then
            txt_VehicleNumber.Text = ObjVehicleDetails.objVehicle.VehicleNumber
            txt_VehicleModel.Text = ObjVehicleDetails.objVehicle.VehicleModel
            txt_VehicleEdition.Text = ObjVehicleDetails.objVehicle.VehicleEdition
            txt_VehicleOwnerName.Text = ObjVehicleDetails.objVehicle.VehicleOwnerName
            txt_VehicleOwnerPhoneNumber.Text = ObjVehicleDetails.objVehicle.VehicleOwnerPhoneNumber
            txt_Brand.Text = ObjVehicleDetails.objVehicle.VehicleBrand
            drp_VehicleType.Text = ObjVehicleDetails.objVehicle.VehicleType
            ' The id is read after the child dialog closes, which links this log to the vehicle
            ' just created.
            VehicleId = ObjVehicleDetails.objVehicle.VehicleId
            LoadVehiclePhoto(ObjVehicleDetails.objVehicle.VehicleId)
        End If
    End Sub

    Private Sub lnk_ExistingVehicle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_ExistingVehicle.LinkClicked
        Dim ObjSelectVehicleDetails As New frmSelectVehicle
        ObjSelectVehicleDetails.Owner = Me
        ObjSelectVehicleDetails.ShowDialog()
        ' The selector returns its choice as a VehicleLogs object, and only its vehicle fields are
        ' used here.
        If ObjSelectVehicleDetails.IsDirty Then
            txt_VehicleNumber.Text = ObjSelectVehicleDetails.objVehicleLogs.VehicleNumber
            txt_VehicleModel.Text = ObjSelectVehicleDetails.objVehicleLogs.VehicleModel
            txt_VehicleEdition.Text = ObjSelectVehicleDetails.objVehicleLogs.VehicleEdition
            txt_VehicleOwnerName.Text = ObjSelectVehicleDetails.objVehicleLogs.VehicleOwnerName
            txt_VehicleOwnerPhoneNumber.Text = ObjSelectVehicleDetails.objVehicleLogs.VehicleOwnerPhoneNumber
            txt_Brand.Text = ObjSelectVehicleDetails.objVehicleLogs.VehicleBrand
            drp_VehicleType.Text = ObjSelectVehicleDetails.objVehicleLogs.VehicleType
            VehicleId = ObjSelectVehicleDetails.objVehicleLogs.VehicleId
            LoadVehiclePhoto(ObjSelectVehicleDetails.objVehicleLogs.VehicleId)
 
        End If
    End Sub

    Private Sub btn_SerachVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SerachEmployee.Click
        Dim SelectEmployee As New frmSelectEmployees
        SelectEmployee.Owner = Me
        SelectEmployee.ShowDialog()
        If SelectEmployee.IsDirty Then
            ' The employee name goes into the concern-person box. SaveVehicleLog stores that box
            ' as EmployeeCode, so a log saved after this pick holds the name in that field.
            txt_ConcernPerson.Text = SelectEmployee.objEmployee.EmployeeName
            EmployeeId = SelectEmployee.objEmployee.EmployeeId
            objVehicleLogs.CompanySName = SelectEmployee.objEmployee.CompanySName
            objVehicleLogs.DepartmentSName = SelectEmployee.objEmployee.DepartmentSName
            objVehicleLogs.EmployeeName = SelectEmployee.objEmployee.EmployeeName
        End If
    End Sub

    ''' <summary>
    ''' Only statuses other than "Arrived" and "Not Arrived" enable the out-time picker and stamp it
    ''' with the current time. SaveVehicleLog applies the same three-way split, so a disabled
    ''' picker's value is never stored.
    ''' </summary>
    Private Sub drp_Status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Status.SelectedIndexChanged
        If drp_Status.Text = "Arrived" Then
            dtp_OutTime.Enabled = False
        ElseIf drp_Status.Text = "Not Arrived" Then
            dtp_OutTime.Enabled = False
        Else
            dtp_OutTime.Enabled = True
            dtp_OutTime.Value = Now
        End If
    End Sub

    ''' <summary>
    ''' SaveVehicleLog reports failure through ObjError, and an empty Message means success. The
    ''' form closes only on success, so the user can correct the input after an error.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim ObjError As New ErrorObj
        SaveVehicleLog(objVehicleLogs, ObjError)
        If btn_Save.Text = "Update" Then
            If ObjError.Message = "" Then
                MessageBox.Show("Vehicle Log Updated Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Isdirty = True
                Me.Close()
            Else
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            If ObjError.Message = "" Then
                MessageBox.Show("Vehicle Log Added Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Isdirty = True
                Me.Close()
            Else
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies every control and the VehicleId and EmployeeId fields into the passed object, then
    ''' inserts or updates it. ObjError is passed ByRef and replaced with a new instance, and the
    ''' library call fills in its Message. The callers pass the form's own objVehicleLogs, so the
    ''' form's object is the one changed.
    ''' </summary>
    Private Function SaveVehicleLog(ByRef objVehicleLogs As eTimeTrackLiteLibrary.Data.Master.VehicleLogs, ByRef ObjError As ErrorObj) As Boolean
        ObjError = New ErrorObj
        objVehicleLogs.VehicleId = VehicleId
        objVehicleLogs.VehicleNumber = txt_VehicleNumber.Text
        objVehicleLogs.Purpose = drp_PurposeOfEntry.Text
        objVehicleLogs.GateNumber = drp_GateNumber.Text
        objVehicleLogs.MaterialCarriedInside = txt_carriedmaterial.Text
        objVehicleLogs.EmployeeId = EmployeeId
        objVehicleLogs.Status = drp_Status.Text
        objVehicleLogs.EmployeeCode = txt_ConcernPerson.Text
        ' Formatting to whole seconds and parsing the result back drops the fractional seconds, so
        ' 10:15:30.456 is stored as 10:15:30.
        objVehicleLogs.VehicleIntime = CDate(dtp_Intime.Value.ToString("yyyy-MM-dd HH:mm:ss"))
        If drp_Status.Text = "Arrived" Then
            ' Both statuses that have no departure store the fixed value 1900-01-01 as the out
            ' time.
            objVehicleLogs.VehicleOutTime = CDate("1900-01-01")
        ElseIf drp_Status.Text = "Not Arrived" Then
            objVehicleLogs.VehicleOutTime = CDate("1900-01-01")
        Else
            objVehicleLogs.VehicleOutTime = CDate(dtp_OutTime.Value.ToString("yyyy-MM-dd HH:mm:ss"))
        End If
        objVehicleLogs.BadgeRemarks = txt_BadgeRemarks.Text
        objVehicleLogs.BadgeValidity = txt_BadgeValidity.Text

        ' A zero VehicleLogId means a new entry, and any other value updates the existing record
        ' with that id.
        If objVehicleLogs.VehicleLogId <> 0 Then
            eTimeTrackLiteLibrary.Manage.VehicleLogManagement.UpdateVehicleLogById(objVehicleLogs, ObjError)
        Else
            eTimeTrackLiteLibrary.Manage.VehicleLogManagement.AddVehicleLogs(objVehicleLogs, ObjError)
        End If

    End Function

    ''' <summary>
    ''' The library fills objVehicleLogs using its preset VehicleLogId, and the values are then
    ''' pushed into the controls. On error only the message is shown, and the controls keep their
    ''' defaults.
    ''' </summary>
    Private Sub LoadVehicleLogDeatils()
        Dim ObjError As New ErrorObj
        eTimeTrackLiteLibrary.Manage.VehicleLogManagement.GetVehicleLogsDetailsById(objVehicleLogs, ObjError)
        If ObjError.Message = "" Then
            txt_VehicleNumber.Text = objVehicleLogs.VehicleNumber
            txt_Brand.Text = objVehicleLogs.VehicleBrand
            txt_VehicleModel.Text = objVehicleLogs.VehicleModel
            txt_VehicleEdition.Text = objVehicleLogs.VehicleEdition
            txt_VehicleOwnerName.Text = objVehicleLogs.VehicleOwnerName
            drp_VehicleType.Text = objVehicleLogs.VehicleType
            txt_VehicleOwnerPhoneNumber.Text = objVehicleLogs.VehicleOwnerPhoneNumber
            drp_Status.Text = objVehicleLogs.Status
            dtp_Intime.Value = objVehicleLogs.VehicleIntime
            ' As in drp_Status_SelectedIndexChanged, the stored out time is shown and editable
            ' only for the remaining statuses.
            If objVehicleLogs.Status = "Arrived" Then
                dtp_OutTime.Enabled = False
            ElseIf drp_Status.Text = "Not Arrived" Then
                dtp_OutTime.Enabled = False
            Else
                dtp_OutTime.Enabled = True
                dtp_OutTime.Value = objVehicleLogs.VehicleOutTime
            End If
            drp_GateNumber.Text = objVehicleLogs.GateNumber
            txt_ConcernPerson.Text = objVehicleLogs.EmployeeCode
            drp_PurposeOfEntry.Text = objVehicleLogs.Purpose
            txt_carriedmaterial.Text = objVehicleLogs.MaterialCarriedInside
            ' Restoring both ids means saving without picking again keeps the log linked to the
            ' same vehicle and employee.
            VehicleId = objVehicleLogs.VehicleId
            EmployeeId = objVehicleLogs.EmployeeId
            txt_BadgeRemarks.Text = objVehicleLogs.BadgeRemarks
            txt_BadgeValidity.Text = objVehicleLogs.BadgeValidity
            LoadVehiclePhoto(objVehicleLogs.VehicleId)
        Else
            MessageBox.Show(ObjError.Message)
        End If
    End Sub


    ''' <summary>
    ''' The image is cleared first, so a previous vehicle's photo never stays on screen. The photo
    ''' path is the configured folder plus the id and ".jpg", so id 42 gives "42.jpg" in that
    ''' folder. If no such file exists, the noPhoto.jpg in the application's VehiclePhotos folder is
    ''' shown.
    ''' </summary>
    Public Sub LoadVehiclePhoto(ByVal VehicleId As Integer)
        pct_Photo.ImageLocation = ""
        Dim strLogoPath As String = ObjMasterSettings.VehiclePhotoPath & "\" & VehicleId & ".jpg"
        Try
            If System.IO.File.Exists(strLogoPath) Then
                pct_Photo.ImageLocation = strLogoPath
            Else
                pct_Photo.ImageLocation = My.Application.Info.DirectoryPath & "\VehiclePhotos\" & "noPhoto.jpg"
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The purpose list from the library becomes the combo's DataSource. On error the combo stays
    ''' unbound.
    ''' </summary>
    Private Sub LoadPurpose()
        Dim ObjError As New ErrorObj
        Dim ObjList As New ArrayList
        eTimeTrackLiteLibrary.Manage.VehicleLogManagement.GetPurposeList(ObjList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_PurposeOfEntry.DataSource = ObjList
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadPurpose, here for the gate list.
    ''' </summary>
    Private Sub LoadGateNumber()
        Dim ObjError As New ErrorObj
        Dim ObjList As New ArrayList
        eTimeTrackLiteLibrary.Manage.VehicleLogManagement.GetGateNumberList(ObjList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_GateNumber.DataSource = ObjList
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadPurpose, but the list comes from VehicleManagement and fills the vehicle
    ''' type combo.
    ''' </summary>
    Private Sub LoadVehicleType()
        Dim ObjError As New ErrorObj
        Dim ObjList As New ArrayList
        eTimeTrackLiteLibrary.Manage.VehicleManagement.GetVehicleTypeList(ObjList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_VehicleType.DataSource = ObjList
        End If
    End Sub

    ''' <summary>
    ''' The badge path saves first, so the report is built from data that has just been stored. A
    ''' failed save stops the report from opening.
    ''' </summary>
    Private Sub btn_GenerateBadge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateBadge.Click
        Dim ObjError As New ErrorObj
        SaveVehicleLog(objVehicleLogs, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Isdirty is set even though this form stays open, so the caller still refreshes if
            ' the user later closes it without pressing Save.
            Isdirty = True
            Dim ObjChild As New frmrptViewer
            ObjChild.ReportName = Me.Text
            ' The viewer receives the same object that was just saved, including the employee
            ' fields set by the picker.
            ObjChild.objVehicleLogs = objVehicleLogs
            ObjChild.ReportName = "Generate Vehicle Badge"
            ObjChild.Owner = Me
            ObjChild.BringToFront()
            ObjChild.ShowDialog()
        End If
    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click

    End Sub
End Class
