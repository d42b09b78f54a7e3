' Records a single visitor visit, either a new one when objVisitorLogs.VisitorLogId is 0 or an
' existing one whose id the caller sets before showing the form. The visit's own fields live in
' objVisitorLogs, and the visitor it belongs to lives in objVisitors. The visitor can be chosen by
' creating a new one, picking an existing one or matching a fingerprint, and each route sets
' objVisitors.VisitorId and then reloads the visitor's details, photos and fingerprint images.
' Saving copies the controls into objVisitorLogs and adds or updates it. When an access card is
' chosen, the visitor is then written to every device linked to that card through the zkemkeeper
' control.
Imports eTimeTrackLiteLibrary
Imports System.IO

Public Class frmAddVisirorLogs

    ''' <summary>
    ''' Public so the opening form can set VisitorLogId before Load; a non-zero id switches the form
    ''' into update mode.
    ''' </summary>
    Public objVisitorLogs As New eTimeTrackLiteLibrary.Data.Master.VisitorLogs
    ''' <summary>
    ''' The currently selected visitor; its VisitorId and VisitorName feed both SaveVisitorLogs and
    ''' AssignCardToVisitor, so a visitor must be chosen before saving.
    ''' </summary>
    Dim objVisitors As New eTimeTrackLiteLibrary.Data.Master.Visitors
    ''' <summary>
    ''' Set to True only after a successful save from btn_Save_Click, so a caller can tell whether
    ''' anything was stored.
    ''' </summary>
    Public Isdirty As Boolean = False
    Dim IsThreadRunning As Boolean = False

    Private Sub frmAddVisirorLogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default for a new log; in update mode LoadVisitorLogDetails overwrites it with the
        ' stored status.
        drp_status.Text = "Arrived"
        Call LoadPurpose()
        Call LoadGateNo()
        Call LoadVehicleType()
        ' The access card list must be bound before LoadVisitorLogDetails runs, because that
        ' method sets drp_AccessCard.SelectedValue, which can only match an item already in the
        ' bound list.
        Call LoadAccessCards()

        If objVisitorLogs.VisitorLogId <> 0 Then
            ' Order matters: LoadVisitorLogDetails fills objVisitorLogs from storage, including
            ' VisitorId, and the parameterless LoadVisitorsDetails then copies that VisitorId into
            ' objVisitors.
            Call LoadVisitorLogDetails()
            Call LoadVisitorsDetails()
            LoadVisitorPhoto(objVisitorLogs.VisitorId, 1)
            LoadVisitorPhoto(objVisitorLogs.VisitorId, 2)
            Call LoadVisitorFingerPrint(objVisitorLogs.VisitorId, 1)
            Call LoadVisitorFingerPrint(objVisitorLogs.VisitorId, 2)
            btn_Save.Text = "Update"
        Else
            btn_Save.Text = "Add"
        End If


        Tmr_CheckCardValidity.Start()

    End Sub
    ''' <summary>
    ''' Binds the access card combo with a leading "None" entry whose Id is 0; every card check on
    ''' this form treats 0 as no card selected.
    ''' </summary>
    Sub LoadAccessCards()
        Dim objErrorObj As New Data.Common.ErrorObj()
        Dim accessCards As New ArrayList
        Dim objRecord As New Data.Common.RecordList
        objRecord.Id = 0
        objRecord.Name = "None"
        accessCards.Add(objRecord)
        ' Appends to the list that already holds "None", so the sentinel stays at index 0 ahead of
        ' the real cards.
        Manage.AccessCardManagement.GetAccessCardList(accessCards, objErrorObj)
        ' ValueMember and DisplayMember are set before DataSource so the combo binds straight to
        ' the Id and Name properties.
        drp_AccessCard.ValueMember = "Id"
        drp_AccessCard.DisplayMember = "Name"
        drp_AccessCard.DataSource = accessCards
    End Sub

    Private Sub lnk_AddNewVisitor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_AddNewVisitor.LinkClicked
        ' Opens the visitor editor with VisitorId 0 so it creates a new visitor, then reads back
        ' whatever id the dialog left on its objVisitors.
        Dim objfrmVisitors As New frmVisitorDetails()
        objfrmVisitors.Owner = Me
        objfrmVisitors.objVisitors.VisitorId = 0
        objfrmVisitors.ShowDialog()

        ' The new id is stored in this form's objVisitors, so that object, not the dialog's, is
        ' what the later lookup fills and what the save uses.
        objVisitors.VisitorId = objfrmVisitors.objVisitors.VisitorId      ''get new Visitor ID 
        Call LoadVisitorsDetails(objVisitors)

        LoadVisitorPhoto(objVisitors.VisitorId, 1)
        LoadVisitorPhoto(objVisitors.VisitorId, 2)
        Call LoadVisitorFingerPrint(objVisitors.VisitorId, 1)
        Call LoadVisitorFingerPrint(objVisitors.VisitorId, 2)


    End Sub

    Private Sub lnk_selectExisitingVisitor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_selectExisitingVisitor.LinkClicked

        ' Same flow as adding a visitor, but the id comes from the selection dialog's VisitorId
        ' property.
        Dim objfrmSelectVisitor As New frmSelectVisitor()
        objfrmSelectVisitor.Owner = Me

        objfrmSelectVisitor.ShowDialog()
        objVisitors.VisitorId = objfrmSelectVisitor.VisitorId

        Call LoadVisitorsDetails(objVisitors)

        LoadVisitorPhoto(objVisitors.VisitorId, 1)
        LoadVisitorPhoto(objVisitors.VisitorId, 2)
        Call LoadVisitorFingerPrint(objVisitors.VisitorId, 1)
        Call LoadVisitorFingerPrint(objVisitors.VisitorId, 2)

    End Sub
    ''' <summary>
    ''' Arrived and Not Arrived have no departure yet, so the out-time picker is disabled;
    ''' SaveVisitorLogs then stores the fixed date 1900-01-01 for these two statuses instead of the
    ''' picker value.
    ''' </summary>
    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        If drp_status.Text = "Arrived" Or drp_status.Text = "Not Arrived" Then
            dtp_Outtime.Enabled = False
        Else
            dtp_Outtime.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The head count only matters for group visits; SaveVisitorLogs stores an empty NoofPeople
    ''' when Alone is checked.
    ''' </summary>
    Private Sub rbtn_Alone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Alone.CheckedChanged
        If rbtn_Alone.Checked Then
            txt_NoofPeople.Enabled = False
        Else
            txt_NoofPeople.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name; the callers pass the field, so the lookup
    ''' by its VisitorId fills objVisitors in place before the text boxes are copied from it.
    ''' </summary>
    Private Sub LoadVisitorsDetails(ByVal objVisitors As eTimeTrackLiteLibrary.Data.Master.Visitors)
        Dim objErrorObj As New Data.Common.ErrorObj()


        Manage.VisitorManagement.GetVisitorsDetailsById(objVisitors, objErrorObj)
        ' An empty error message means success; on failure the message is shown and the controls
        ' keep their previous values.
        If objErrorObj.Message = "" Then
            txt_VisitorName.Text = objVisitors.VisitorName
            txt_VisitorCompany.Text = objVisitors.VisitorCompany
            txt_VisitorAddress.Text = objVisitors.VisitorAddress
            txt_PhoneNo.Text = objVisitors.VisitorPhoneNo
            txt_eMail.Text = objVisitors.VisitorEmail
            txt_MobileNo.Text = objVisitors.VisitorMobileNo
            txt_Remarks.Text = objVisitors.VisitorRemarks
            drp_location.Text = objVisitors.VisitorLocation
            drp_VisitorType.Text = objVisitors.VisitorType
            txt_designation.Text = objVisitors.VisitorDesignation
            chk_isregularVisitor.Checked = objVisitors.IsRegularVisitor
            chk_IsVIPVisitor.Checked = objVisitors.IsVIPVisitor
        Else
            MessageBox.Show(objErrorObj.Message)
        End If



    End Sub

    ''' <summary>
    ''' Builds the path as the configured photo folder plus "&lt;VisitorId&gt;_&lt;PhotoNo&gt;.jpg",
    ''' so visitor 42 with PhotoNo 2 gives "...\42_2.jpg".
    ''' </summary>
    Private Sub LoadVisitorPhoto(ByVal VisitorId As Integer, ByVal PhotoNo As Integer)
        Dim ImagePath As String = Main.ObjMasterSettings.VisitorPhotoPath().ToString & "\" & VisitorId & "_" & PhotoNo & ".jpg"
        Try
            If File.Exists(ImagePath) Then
                ' Only PhotoNo 1 and 2 map to picture boxes; any other number changes nothing.
                If PhotoNo = 1 Then
                    pcb_Photo1.ImageLocation = ImagePath
                ElseIf PhotoNo = 2 Then
                    pcb_Photo2.ImageLocation = ImagePath
                End If

            Else
                ' Without a stored file the box shows noPhoto.jpg from the application folder, so
                ' a previously shown visitor's photo does not linger.
                If PhotoNo = 1 Then
                    pcb_Photo1.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
                ElseIf PhotoNo = 2 Then
                    pcb_Photo2.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same scheme as LoadVisitorPhoto, using the fingerprint folder and pcb_fingerPrint1 or
    ''' pcb_fingerPrint2, with noPhoto.jpg from the VisitorFingerPrints folder as the fallback.
    ''' </summary>
    Private Sub LoadVisitorFingerPrint(ByVal VisitorId As Integer, ByVal FingerPrintNo As Integer)
        Dim ImagePath As String = Main.ObjMasterSettings.VisitorFingerPrintPath().ToString & "\" & VisitorId & "_" & FingerPrintNo & ".jpg"
        Try
            If File.Exists(ImagePath) Then
                If FingerPrintNo = 1 Then
                    pcb_fingerPrint1.ImageLocation = ImagePath
                ElseIf FingerPrintNo = 2 Then
                    pcb_fingerPrint2.ImageLocation = ImagePath
                End If
            Else
                If FingerPrintNo = 1 Then
                    pcb_fingerPrint1.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorFingerPrints\noPhoto.jpg"
                ElseIf FingerPrintNo = 2 Then
                    pcb_fingerPrint2.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorFingerPrints\noPhoto.jpg"
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btn_SelectEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectEmployee.Click
        Dim objfrmSelectEmployeeID As New frmSelectEmployees
        objfrmSelectEmployeeID.Owner = Me
        objfrmSelectEmployeeID.ShowDialog()
        ' Nothing changes unless the dialog reports a selection through IsDirty.
        If objfrmSelectEmployeeID.IsDirty Then
            txt_EmployeeName.Text = objfrmSelectEmployeeID.objEmployee.EmployeeName
            ' The employee id is kept only in this label; SaveVisitorLogs reads it back with CInt,
            ' so the label must hold a number before saving.
            lbl_EmployeeId.Text = objfrmSelectEmployeeID.objEmployee.EmployeeId
            lbl_EmployeeDesignation.Text = objfrmSelectEmployeeID.objEmployee.Designation ''text = designation now .

            ' These employee fields go straight onto objVisitorLogs, while EmployeeId and
            ' EmployeeDesignation are copied again from the labels during save.
            objVisitorLogs.EmployeeName = objfrmSelectEmployeeID.objEmployee.EmployeeName
            objVisitorLogs.EmployeeCompany = objfrmSelectEmployeeID.objEmployee.CompanySName
            objVisitorLogs.EmployeeDepartment = objfrmSelectEmployeeID.objEmployee.DepartmentSName
            objVisitorLogs.EmployeeWorkPlace = objfrmSelectEmployeeID.objEmployee.EmployeeWorkPlace
            objVisitorLogs.EmployeeExtensionNo = objfrmSelectEmployeeID.objEmployee.EmployeeExtensionNo
            objVisitorLogs.EmployeeDepartment = objfrmSelectEmployeeID.objEmployee.DepartmentSName
            objVisitorLogs.EmployeeDesignation = objfrmSelectEmployeeID.objEmployee.Designation

        End If

    End Sub


    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        Dim RetVal As String
        ' Saves first and branches afterwards, so the VisitorLogId test below sees the value the
        ' add or update call left on the object.
        RetVal = SaveVisitorLogs()
        If objVisitorLogs.VisitorLogId <> 0 Then
            If RetVal = "" Then
                ' Devices are only programmed after the log has been stored, and only when a real
                ' card (Id other than 0) is selected.
                If drp_AccessCard.SelectedValue <> 0 Then
                    AssignCardToVisitor()
                End If
                MessageBox.Show("Visitor Log Updated Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Isdirty = True
                ' In update mode the serial box is refreshed with the log id. The add branch also
                ' records LastAddedId but leaves the serial box unchanged.
                LastAddedId = objVisitorLogs.VisitorLogId
                txtSerialNo.Text = LastAddedId
            Else
                MessageBox.Show(RetVal, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            If RetVal = "" Then

                If drp_AccessCard.SelectedValue <> 0 Then

                    AssignCardToVisitor()

                End If
                MessageBox.Show("Visitor Log Added Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LastAddedId = objVisitorLogs.VisitorLogId
                Isdirty = True
            Else
                MessageBox.Show(RetVal, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the current visitor to every device linked to the selected card, using the visitor id
    ''' as the device user code and the visitor name as the user name.
    ''' </summary>
    Sub AssignCardToVisitor()
        Dim cardModelId As Integer = CInt(drp_AccessCard.SelectedValue)
        Dim dvAssignCardsDevices As New DataView
        Dim objErrorObj As New Data.Common.ErrorObj()
        ' Filter expression for the card's device rows; card 5 gives " AccessCardId=5".
        Dim exp As String = " AccessCardId=" & cardModelId
        Manage.AccessCardManagement.GetAccessCardDevicesWithFilterExperession(dvAssignCardsDevices, exp, objErrorObj)
        For Each drr As DataRow In dvAssignCardsDevices.ToTable.Rows
            Dim objxzkemkeeper As Axzkemkeeper.AxCZKEM
            Dim ipAddress As String = drr("IpAddress").ToString
            Dim connectionType As String = drr("ConnectionType").ToString
            Dim commKey As String = drr("CommKey").ToString
            Dim AccessCardNumber As String = drr("AccessCardNumber").ToString
            Dim TimeZoneIndex As Integer = drr("TimeZoneIndex")
            Dim beginTime As String
            Dim endTime As String
            Dim TZInfo As String
            Dim empCode As Integer = objVisitors.VisitorId
            Dim name As String = objVisitors.VisitorName
            Dim isConnected As Boolean = False
            ' Each device gets its own new control, which CreateControl initialises before any SDK
            ' call.
            objxzkemkeeper = New Axzkemkeeper.AxCZKEM
            Try
            objxzkemkeeper.CreateControl()
            If connectionType = "Tcp/IP" Then
                ' TCP devices are reached on port 4370, and other connection types use USB. A
                ' device that fails to connect is skipped, and the Finally block still disposes
                ' its control.
                If Not objxzkemkeeper.Connect_Net(ipAddress, 4370) Then
                    Continue For
                End If
            Else
                If Not objxzkemkeeper.Connect_USB(1) Then
                    Continue For
                End If
            End If
            ' Set only after a successful connect, so the Finally block calls Disconnect only on a
            ' connected device.
            isConnected = True
            beginTime = CDate(drr("BeginTime").ToString()).ToString("HHmm")
            endTime = CDate(drr("EndTime").ToString()).ToString("HHmm")
            ' Repeats the HHmm begin/end pair seven times; a 09:00 to 18:00 window gives
            ' "09001800" seven times, 56 characters in all.
            TZInfo = beginTime & endTime & beginTime & endTime & beginTime & endTime & beginTime & endTime & beginTime & endTime & beginTime & endTime & beginTime & endTime
            objxzkemkeeper.DeleteEnrollData(1, empCode, 1, 12)
            ' The card number is set before the user info so that it goes into the user record
            ' written next.
            objxzkemkeeper.SetStrCardNumber(AccessCardNumber)
            ' TFT devices take the SSR_ variant of the user call; other devices take SetUserInfo
            ' with the same arguments.
            If objxzkemkeeper.IsTFTMachine(1) Then
                objxzkemkeeper.SSR_SetUserInfo(1, empCode, name, "", 0, True)
            Else
                objxzkemkeeper.SetUserInfo(1, empCode, name, "", 0, True)
            End If
            ' Defines the time zone at the device row's TimeZoneIndex and then assigns that index
            ' to the user, so the card works only within that window.
            objxzkemkeeper.SetTZInfo(1, TimeZoneIndex, TZInfo)
            objxzkemkeeper.SetUserTZStr(1, empCode, TimeZoneIndex)
            ' Has the device apply the changed user and time zone data before the connection is
            ' closed.
            objxzkemkeeper.RefreshData(1)
            Finally
                If isConnected Then
                    objxzkemkeeper.Disconnect()
                End If
                objxzkemkeeper.Dispose()
            End Try

        Next

    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the form into objVisitorLogs and adds or updates it depending on VisitorLogId,
    ''' returning the error text, which is empty on success.
    ''' </summary>
    Private Function SaveVisitorLogs() As String
        Dim objErrorObj As New Data.Common.ErrorObj()
        ' The visitor name comes from objVisitors, while company, address and mobile come from the
        ' text boxes, so edits there are saved only on the log.
        objVisitorLogs.VisitorName = objVisitors.VisitorName
        objVisitorLogs.VisitorId = objVisitors.VisitorId
        ' CInt throws if no employee id has been put in the label, so the save stops before any
        ' storage call.
        objVisitorLogs.EmployeeId = CInt(lbl_EmployeeId.Text)
        objVisitorLogs.EmployeeDesignation = lbl_EmployeeDesignation.Text
        objVisitorLogs.Purpose = drp_Purpose.Text
        objVisitorLogs.GateNo = drp_GateNo.Text
        objVisitorLogs.VechileRegNo = txt_vehicleNo.Text
        objVisitorLogs.VehicleType = drp_Vehicle.Text
        ' Times are stored as text in "yyyy-MM-dd HH:mm:ss"; 2:05 PM becomes "... 14:05:00".
        objVisitorLogs.VisitorIntime = dtp_Intime.Value.ToString("yyyy-MM-dd HH:mm:ss")
        objVisitorLogs.VisitorStatus = drp_status.Text
        objVisitorLogs.BadgeValidity = txt_BadgeValidity.Text
        objVisitorLogs.MaterialCarried = txt_MaterialCarried.Text
        objVisitorLogs.VisitorCompany = txt_VisitorCompany.Text
        objVisitorLogs.VisitorAddress = txt_VisitorAddress.Text
        objVisitorLogs.VisitorMobileNo = txt_MobileNo.Text
        ' Stores 0 when "None" is selected.
        objVisitorLogs.AccessCardId = drp_AccessCard.SelectedValue
        If objVisitorLogs.VisitorStatus = "Arrived" Or objVisitorLogs.VisitorStatus = "Not Arrived" Then
            objVisitorLogs.VisitorOutTime = "1900-01-01"
        Else
            objVisitorLogs.VisitorOutTime = dtp_Outtime.Value.ToString("yyyy-MM-dd HH:mm:ss")
        End If
        objVisitorLogs.IdCard = txt_IdCard.Text
        objVisitorLogs.VisitorLogRemarks = txt_visitorlogsRemarks.Text
        ' If neither radio button is checked, IsAlone and NoofPeople keep whatever values the
        ' object already held.
        If rbtn_Alone.Checked = True Then
            objVisitorLogs.IsAlone = True
            objVisitorLogs.NoofPeople = ""
        ElseIf rbtn_multiple.Checked = True Then
            objVisitorLogs.IsAlone = False
            objVisitorLogs.NoofPeople = txt_NoofPeople.Text
        End If

        If objVisitorLogs.VisitorLogId <> 0 Then
            Manage.VisitorManagement.UpdateVisitorLogs(objVisitorLogs, objErrorObj)
        Else
            Manage.VisitorManagement.AddVisitorLogs(objVisitorLogs, objErrorObj)
        End If
        Return objErrorObj.Message

    End Function
    ''' <summary>
    ''' Fills objVisitorLogs by its VisitorLogId and pushes the stored values into the controls;
    ''' Load calls it only when that id is non-zero.
    ''' </summary>
    Private Sub LoadVisitorLogDetails()
        Dim objErrorObj As New Data.Common.ErrorObj()

        Manage.VisitorManagement.GetVistorLogsDetailsById(objVisitorLogs, objErrorObj)
        If objErrorObj.Message = "" Then
            txtSerialNo.Text = objVisitorLogs.VisitorLogId
            drp_Purpose.Text = objVisitorLogs.Purpose
            drp_GateNo.Text = objVisitorLogs.GateNo
            txt_EmployeeName.Text = objVisitorLogs.EmployeeName
            txt_MaterialCarried.Text = objVisitorLogs.MaterialCarried

            txt_BadgeValidity.Text = objVisitorLogs.BadgeValidity
            txt_Remarks.Text = objVisitorLogs.VisitorLogRemarks
            lbl_EmployeeId.Text = objVisitorLogs.EmployeeId
            lbl_EmployeeDesignation.Text = objVisitorLogs.EmployeeDesignation


            txt_vehicleNo.Text = objVisitorLogs.VechileRegNo
            drp_Vehicle.Text = objVisitorLogs.VehicleType
            ' The stored in-time string is converted implicitly to a date for the picker.
            dtp_Intime.Value = objVisitorLogs.VisitorIntime
            drp_status.Text = objVisitorLogs.VisitorStatus
            drp_AccessCard.SelectedValue = objVisitorLogs.AccessCardId
            ' For the two open statuses the picker is disabled and keeps its current value;
            ' otherwise it shows the stored out time.
            If objVisitorLogs.VisitorStatus = "Arrived" Or objVisitorLogs.VisitorStatus = "Not Arrived" Then
                dtp_Outtime.Enabled = False
            Else
                dtp_Outtime.Value = objVisitorLogs.VisitorOutTime
            End If
            txt_IdCard.Text = objVisitorLogs.IdCard
            txt_visitorlogsRemarks.Text = objVisitorLogs.VisitorLogRemarks
            If objVisitorLogs.IsAlone = True Then
                rbtn_Alone.Checked = True
                txt_NoofPeople.Text = ""
            Else
                rbtn_multiple.Checked = True
                txt_NoofPeople.Text = objVisitorLogs.NoofPeople
            End If
        Else
            MessageBox.Show(objErrorObj.Message)
        End If
    End Sub
    ''' <summary>
    ''' Update-mode counterpart of the overload above; it takes the visitor id from the loaded log,
    ''' so it must run after LoadVisitorLogDetails.
    ''' </summary>
    Private Sub LoadVisitorsDetails()
        Dim objErrorObj As New Data.Common.ErrorObj()

        objVisitors.VisitorId = objVisitorLogs.VisitorId
        Manage.VisitorManagement.GetVisitorsDetailsById(objVisitors, objErrorObj)
        If objErrorObj.Message = "" Then
            txt_VisitorName.Text = objVisitors.VisitorName
            txt_VisitorCompany.Text = objVisitors.VisitorCompany
            txt_VisitorAddress.Text = objVisitors.VisitorAddress
            txt_PhoneNo.Text = objVisitors.VisitorPhoneNo
            txt_eMail.Text = objVisitors.VisitorEmail
            txt_MobileNo.Text = objVisitors.VisitorMobileNo
            txt_Remarks.Text = objVisitors.VisitorRemarks
            drp_location.Text = objVisitors.VisitorLocation
            drp_VisitorType.Text = objVisitors.VisitorType
            txt_designation.Text = objVisitors.VisitorDesignation
            chk_isregularVisitor.Checked = objVisitors.IsRegularVisitor
            chk_IsVIPVisitor.Checked = objVisitors.IsVIPVisitor
        Else
            MessageBox.Show(objErrorObj.Message)
        End If
    End Sub

    ''' <summary>
    ''' Fills the purpose combo with distinct stored values; on error the message is shown and the
    ''' combo stays unbound.
    ''' </summary>
    Private Sub LoadPurpose()
        Dim objErrorObj As New Data.Common.ErrorObj()
        Dim PurposeList As New ArrayList
        Manage.VisitorManagement.GetDistinctPurpose(PurposeList, objErrorObj)
        If objErrorObj.Message <> "" Then  ''Error Handling condition added for save exception.
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)


            Exit Sub
        Else
            drp_Purpose.DataSource = PurposeList
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadPurpose, for gate numbers.
    ''' </summary>
    Private Sub LoadGateNo()
        Dim objErrorObj As New Data.Common.ErrorObj()
        Dim GateNoList As New ArrayList
        Manage.VisitorManagement.GetDistinctGateNo(GateNoList, objErrorObj)
        If objErrorObj.Message <> "" Then  ''Error Handling condition added for save exception.
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_GateNo.DataSource = GateNoList
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadPurpose, for vehicle types.
    ''' </summary>
    Private Sub LoadVehicleType()
        Dim objErrorObj As New Data.Common.ErrorObj()
        Dim vehicleTypeList As New ArrayList
        Manage.VisitorManagement.GetDistinctVehicleType(vehicleTypeList, objErrorObj)
        If objErrorObj.Message <> "" Then  ''Error Handling condition added for save exception.
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Vehicle.DataSource = vehicleTypeList
        End If
    End Sub

    Private Sub lnk_selectVisitorByfinger_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_selectVisitorByfinger.LinkClicked
        Dim objIdentiFy As New frmIdentifyVisitor
        objIdentiFy.Owner = Me
        objIdentiFy.ShowDialog()
        ' Only a confirmed match is used; MatchingEmpCode is converted with CInt and treated as
        ' the visitor id.
        If objIdentiFy.IsDirty Then
            objVisitors.VisitorId = CInt(objIdentiFy.MatchingEmpCode)
            Call LoadVisitorsDetails(objVisitors)
            LoadVisitorPhoto(objVisitors.VisitorId, 1)
            LoadVisitorPhoto(objVisitors.VisitorId, 2)
            Call LoadVisitorFingerPrint(objVisitors.VisitorId, 1)
            Call LoadVisitorFingerPrint(objVisitors.VisitorId, 2)
        End If
    End Sub

    Private Sub btn_generateBadge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_generateBadge.Click

        ' Saves before showing the badge, so the report gets the stored log. Unlike btn_Save_Click
        ' it neither programs devices nor sets Isdirty.
        Dim RetVal As Object
        RetVal = SaveVisitorLogs()
        If RetVal = "" Then
            Dim objfrmrptViewer As New frmrptViewer
            objfrmrptViewer.ReportName = "Generate Badge"
            ' The report form receives this form's objVisitorLogs as filled by the save.
            objfrmrptViewer.objVisitorLogs = objVisitorLogs
            objfrmrptViewer.ShowDialog()
        Else
            MessageBox.Show(RetVal, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub lnk_Rights_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Rights.LinkClicked
        Dim objfrmEmpRights As New frmAssignCardDevices
        ' Opens the device assignment for the selected card; the link is only enabled when that
        ' card's Id is not 0.
        objfrmEmpRights.AccessCardId = CInt(drp_AccessCard.SelectedValue)
        objfrmEmpRights.StartPosition = FormStartPosition.CenterScreen
        objfrmEmpRights.ShowDialog()
    End Sub

    Private Sub drp_AccessCard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_AccessCard.SelectedIndexChanged
        ' Keeps the rights link disabled while "None" (Id 0) is selected, so frmAssignCardDevices
        ' is never opened for the no-card entry.
        If drp_AccessCard.SelectedValue = 0 Then
            lnk_Rights.Enabled = False
        Else
            lnk_Rights.Enabled = True
        End If
    End Sub


End Class
