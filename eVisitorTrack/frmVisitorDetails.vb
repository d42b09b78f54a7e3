' Edits one visitor record in a dialog: the caller may set objVisitors.VisitorId before showing
' it, and an id equal to Nothing (zero for a numeric id) means a new visitor. On load the dropdown
' lists, both photos and both fingerprint images are shown from disk, and an existing visitor's
' fields are read back from the library. Capture buttons save the record first, so the capture
' dialogs get a real id to name their files by. Save writes the row, then the four picture boxes
' to files named by id, then both fingerprint templates held in objVisitors. It sets Isdirty and
' Main.LastAddedId for the caller.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Master

Public Class frmVisitorDetails
    ''' <summary>
    ''' Shared by every handler here: it carries the id that all file paths are built from and the
    ''' fingerprint templates between capture and save.
    ''' </summary>
    Public objVisitors As New Visitors
    ''' <summary>
    ''' Set to True once a row has been written, either by Save or by a capture that first had to
    ''' create the visitor; the caller can read it after the form closes.
    ''' </summary>
    Public Isdirty As Boolean = False

    Private Sub frmVisitorDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The lists are bound before LoadVisitorsDetails runs, because binding a DataSource later
        ' would reset the combo selection that LoadVisitorsDetails sets through Text.
        LoadVisitorLocation()

        LoadVisitorType()

        LoadVisitorPhoto(objVisitors.VisitorId, 1)

        LoadVisitorPhoto(objVisitors.VisitorId, 2)

        LoadVisitorFingerPrint(objVisitors.VisitorId, 1)

        LoadVisitorFingerPrint(objVisitors.VisitorId, 2)

        ' The button caption set here also serves as the mode flag that btn_Save_Click tests to
        ' choose its success message.
        If Not objVisitors.VisitorId = Nothing Then
            LoadVisitorsDetails()
            btn_Save.Text = "Update"
        Else
            btn_Save.Text = "Add"
        End If
 
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim ObjError As New Common.ErrorObj


        ' This call writes the visitor row. When it fails its error is shown and nothing else is
        ' saved, so no image is written under an id the row did not get.
        SaveVisitor(objVisitors, ObjError)
        If Not ObjError.Message = "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        ' Images go to disk only after the row has its id, since each file is named from
        ' objVisitors.VisitorId, e.g. id 42 gives 42_1.jpg and 42_2.jpg.
        SaveFingerPrint(objVisitors.VisitorId, 1)

        SaveFingerPrint(objVisitors.VisitorId, 2)

        SavePhoto(objVisitors.VisitorId, 1)

        SavePhoto(objVisitors.VisitorId, 2)


        If ObjError.Message = "" Then
            ' Templates gathered by CaptureFingerPrint or blanked by ClearFingerPrint are held
            ' only in objVisitors until this call writes both of them together.
            Manage.VisitorManagement.SaveVisitorsFPtemplate(objVisitors.VisitorId, objVisitors.FpTemplate1, objVisitors.FpTemplate2, ObjError)
        Else
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If

        ' After this point ObjError holds only the result of the template save, so the success or
        ' error message reflects that call.
        If btn_Save.Text = "Update" Then
            If ObjError.Message = "" Then
                MessageBox.Show("Visitor Updated Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Isdirty = True

                ' Published so the calling screen can find and select the visitor just saved.
                Main.LastAddedId = objVisitors.VisitorId
                Me.Close()
            Else
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            If ObjError.Message = "" Then
                MessageBox.Show("Visitor Added Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Main.LastAddedId = objVisitors.VisitorId


                Isdirty = True
                Me.Close()
            Else
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End If

    End Sub
    ''' <summary>
    ''' Copies every input control into the shared visitor object, then updates when the id is set
    ''' and adds otherwise. Callers read objVisitors.VisitorId after this returns to name the image
    ''' files. The ObjError passed in is replaced with a fresh one, so only this save's error
    ''' reaches the caller.
    ''' </summary>
    Private Function SaveVisitor(ByRef objVisitors As Visitors, ByRef ObjError As Common.ErrorObj) As Boolean
        ObjError = New Common.ErrorObj
        objVisitors.VisitorName = txt_VisitorName.Text
        objVisitors.VisitorCompany = txt_VisitorCompany.Text
        objVisitors.VisitorAddress = txt_VisitorAddress.Text
        objVisitors.VisitorPhoneNo = txt_PhoneNo.Text
        objVisitors.VisitorEmail = txt_eMail.Text
        objVisitors.VisitorMobileNo = txt_MobileNo.Text
        objVisitors.VisitorRemarks = txt_Remarks.Text

        ' The combo Text is stored rather than a selected item, so a value typed in that is not in
        ' the bound list is saved as typed.
        objVisitors.VisitorLocation = drp_Location.Text
        objVisitors.VisitorType = drp_VisitorType.Text
        objVisitors.VisitorDesignation = txt_Designation.Text
        objVisitors.IsRegularVisitor = chk_IsRegularVisitor.Checked
        objVisitors.IsVIPVisitor = chk_IsVipVisitor.Checked

        If Not objVisitors.VisitorId = Nothing Then
            Manage.VisitorManagement.UpdateVisitors(objVisitors, ObjError)
        Else
            Manage.VisitorManagement.AddVisitors(objVisitors, ObjError)
        End If


    End Function
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub LoadVisitorsDetails()
        Dim objError As New Common.ErrorObj

        ' The library fills objVisitors in place using the VisitorId already set on it; the
        ' controls are filled only when no error message comes back.
        Manage.VisitorManagement.GetVisitorsDetailsById(objVisitors, objError)

        If objError.Message = "" Then
            txt_VisitorName.Text = objVisitors.VisitorName
            txt_VisitorCompany.Text = objVisitors.VisitorCompany
            txt_VisitorAddress.Text = objVisitors.VisitorAddress
            txt_PhoneNo.Text = objVisitors.VisitorPhoneNo
            txt_eMail.Text = objVisitors.VisitorEmail
            txt_MobileNo.Text = objVisitors.VisitorMobileNo
            txt_Remarks.Text = objVisitors.VisitorRemarks
           
            drp_Location.Text = objVisitors.VisitorLocation
            drp_VisitorType.Text = objVisitors.VisitorType
            txt_Designation.Text = objVisitors.VisitorDesignation
            chk_IsRegularVisitor.Checked = objVisitors.IsRegularVisitor
            chk_IsVipVisitor.Checked = objVisitors.IsVIPVisitor
            
        Else
            MessageBox.Show(objError.Message)
        End If
    End Sub

    Private Sub btn_photo1Capture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_photo1Capture.Click
        Dim objerror As New Common.ErrorObj

        ' The typed fields are written before capture, so edits made so far are not lost while the
        ' capture dialog is open.
        SaveVisitor(objVisitors, objerror)

        CapturePhoto(1)

        ' Reloads from the id-based path so that whatever file now sits at <id>_1.jpg is shown, or
        ' the placeholder if there is none.
        LoadVisitorPhoto(objVisitors.VisitorId, 1)
    End Sub
    Private Sub btn_fingerprint2Capture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fingerprint2Capture.Click
        Dim objerror As New Common.ErrorObj

        SaveVisitor(objVisitors, objerror)

        ' CaptureFingerPrint copies the returned template into objVisitors; the file shown next is
        ' read fresh from disk.
        CaptureFingerPrint(2)

        LoadVisitorFingerPrint(objVisitors.VisitorId, 2)
    End Sub

    Private Sub btn_fingerPrint1Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fingerPrint1Clear.Click
        ClearFingerPrint(1)
    End Sub

    Private Sub btn_fingerprint1Capture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fingerprint1Capture.Click
        Dim objerror As New Common.ErrorObj

        SaveVisitor(objVisitors, objerror)

        CaptureFingerPrint(1)

        LoadVisitorFingerPrint(objVisitors.VisitorId, 1)
    End Sub

    Private Sub btn_photo2Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_photo2Clear.Click
        ClearPhoto(2)
    End Sub

    Private Sub btn_photo2Capture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_photo2Capture.Click
        Dim objerror As New Common.ErrorObj

        SaveVisitor(objVisitors, objerror)

        CapturePhoto(2)

        LoadVisitorPhoto(objVisitors.VisitorId, 2)
    End Sub

    Private Sub btn_photo1Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_photo1Clear.Click
        ClearPhoto(1)
    End Sub
    Private Sub btn_fingerPrint2Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fingerPrint2Clear.Click
        ClearFingerPrint(2)
    End Sub

    ''' <summary>
    ''' For a visitor that still has no id, the row is created first; if that fails, the error is
    ''' shown and the capture dialog never opens. Otherwise the dialog receives the id and slot
    ''' number, and it is shown modally, so the caller's reload runs only after the dialog closes.
    ''' </summary>
    Private Sub CapturePhoto(ByVal PhotoNo As Integer)
        Dim ObjError As New Common.ErrorObj
        'If new user
        If objVisitors.VisitorId = Nothing Then
            SaveVisitor(objVisitors, ObjError)
            If Not ObjError.Message = "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Isdirty = True
        End If

        Dim VisitorphotoCapture As New frmCaptureVisitorPhoto
        VisitorphotoCapture.VisitorId = objVisitors.VisitorId
        VisitorphotoCapture.PhotoNo = PhotoNo
        VisitorphotoCapture.Owner = Me
        VisitorphotoCapture.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both templates are handed to the dialog, but only the one for the requested slot is read
    ''' back, so the other slot's template in objVisitors is left untouched.
    ''' </summary>
    Private Sub CaptureFingerPrint(ByVal FpNo As Integer)
        Dim ObjError As New Common.ErrorObj
        'If new user
        If objVisitors.VisitorId = Nothing Then
            SaveVisitor(objVisitors, ObjError)
            If Not ObjError.Message = "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Isdirty = True
        End If
        Dim Vfingerprint As New frmCaptureFingerprint
        Vfingerprint.VisitorId = objVisitors.VisitorId
        Vfingerprint.FingerPrintNo = FpNo
        Vfingerprint.Owner = Me
        Vfingerprint.FpTemplate1 = objVisitors.FpTemplate1
        Vfingerprint.FpTemplate2 = objVisitors.FpTemplate2
        Vfingerprint.ShowDialog()
        ' Any FpNo other than 1 is treated as slot 2 here.
        If FpNo = 1 Then
            objVisitors.FpTemplate1 = Vfingerprint.FpTemplate1
        Else
            objVisitors.FpTemplate2 = Vfingerprint.FpTemplate2
        End If

    End Sub

    ''' <summary>
    ''' Deletes the photo file at once rather than on Save, then points the box at the placeholder
    ''' under the application folder; any error is swallowed and the box may keep its old image.
    ''' </summary>
    Private Sub ClearPhoto(ByVal PhotoNo As Integer)
        Dim appPath As String = Main.ObjMasterSettings.VisitorPhotoPath & "\" & objVisitors.VisitorId & "_" & PhotoNo & ".jpg"

        Try
            If IO.File.Exists(appPath) = True Then
                IO.File.Delete(appPath)
            End If
            If PhotoNo = 1 Then
                pcb_Photo1.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
            ElseIf PhotoNo = 2 Then
                pcb_Photo2.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub ClearFingerPrint(ByVal FpNo As Integer)
        Dim appPath As String = Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & objVisitors.VisitorId & ".jpg"

        Try
            If IO.File.Exists(appPath) = True Then
                IO.File.Delete(appPath)
            End If
            If FpNo = 1 Then
                pcb_fingerPrint1.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorFingerPrints\noPhoto.jpg"
                ' Blanking the template here only changes memory; it reaches the store when Save
                ' passes both templates to SaveVisitorsFPtemplate.
                objVisitors.FpTemplate1 = ""
            ElseIf FpNo = 2 Then
                pcb_fingerPrint2.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorFingerPrints\noPhoto.jpg"
                objVisitors.FpTemplate2 = ""
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows &lt;VisitorPhotoPath&gt;\&lt;id&gt;_&lt;n&gt;.jpg if it exists, else the placeholder;
    ''' e.g. id 42 and PhotoNo 2 checks 42_2.jpg. A number other than 1 or 2 changes nothing, and
    ''' errors are ignored.
    ''' </summary>
    Private Sub LoadVisitorPhoto(ByVal VisitorId As Integer, ByVal PhotoNo As Integer)
        Dim appPath As String = Main.ObjMasterSettings.VisitorPhotoPath & "\" & VisitorId & "_" & PhotoNo & ".jpg"

        Try
            If IO.File.Exists(appPath) = True Then
                If PhotoNo = 1 Then
                    pcb_Photo1.ImageLocation = appPath
                ElseIf PhotoNo = 2 Then
                    pcb_Photo2.ImageLocation = appPath
                End If

            Else
                If PhotoNo = 1 Then
                    pcb_Photo1.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
                ElseIf PhotoNo = 2 Then
                    pcb_Photo2.ImageLocation = My.Application.Info.DirectoryPath & "\VisitorPhotos\noPhoto.jpg"
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LoadVisitorFingerPrint(ByVal VisitorId As Integer, ByVal FingerPrintNo As Integer)
        ' Same naming as photos but under the fingerprint folder, so id 42 and slot 1 reads
        ' 42_1.jpg.
        Dim appPath As String = Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & VisitorId & "_" & FingerPrintNo & ".jpg"

        Try
            If IO.File.Exists(appPath) = True Then
                If FingerPrintNo = 1 Then
                    pcb_fingerPrint1.ImageLocation = appPath
                ElseIf FingerPrintNo = 2 Then
                    pcb_fingerPrint2.ImageLocation = appPath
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

    ''' <summary>
    ''' Writes whatever image the box now shows, including the placeholder, and RawFormat keeps the
    ''' format the image was loaded in. If the box has no image, the exception lands in the Catch,
    ''' its message is shown, and the Save click goes on to the next file.
    ''' </summary>
    Private Sub SaveFingerPrint(ByVal VisitorId As Integer, ByVal FingerPrintNo As Integer)
        Dim appPath As String = Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & VisitorId & "_" & FingerPrintNo & ".jpg"
        Try
            If IO.File.Exists(appPath) = True Then
                ' The old file is removed first, so a failure in the write below leaves no file
                ' for this slot.
                IO.File.Delete(appPath)
            End If
            If FingerPrintNo = 1 Then
                Using ImageFile As IO.Stream = IO.File.Create(appPath)
                    pcb_fingerPrint1.Image.Save(ImageFile, pcb_fingerPrint1.Image.RawFormat)
                End Using
            Else
                Using ImageFile As IO.Stream = IO.File.Create(appPath)
                    pcb_fingerPrint2.Image.Save(ImageFile, pcb_fingerPrint2.Image.RawFormat)
                End Using
            End If
           

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same write as SaveFingerPrint, but any error is ignored silently, and a PhotoNo other than 1
    ''' or 2 deletes the old file and writes nothing.
    ''' </summary>
    Private Sub SavePhoto(ByVal VisitorId As Integer, ByVal PhotoNo As Integer)
        Dim appPath As String = Main.ObjMasterSettings.VisitorPhotoPath & "\" & VisitorId & "_" & PhotoNo & ".jpg"
        Try
            If IO.File.Exists(appPath) = True Then
                IO.File.Delete(appPath)
            End If

            If PhotoNo = 1 Then
                Using ImageFile As IO.Stream = IO.File.Create(appPath)
                    pcb_Photo1.Image.Save(ImageFile, pcb_Photo1.Image.RawFormat)
                End Using
            ElseIf PhotoNo = 2 Then
                Using ImageFile As IO.Stream = IO.File.Create(appPath)
                    pcb_Photo2.Image.Save(ImageFile, pcb_Photo2.Image.RawFormat)
                End Using
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the distinct visitor types returned by the library; on error the message is shown and
    ''' the dropdown is left without a data source.
    ''' </summary>
    Private Sub LoadVisitorType()
        Dim objError As New Common.ErrorObj
        Dim List As New ArrayList

        Manage.VisitorManagement.GetDistinctVisitorType(List, objError)

        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_VisitorType.DataSource = List
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as LoadVisitorType, for the distinct locations feeding drp_Location.
    ''' </summary>
    Private Sub LoadVisitorLocation()
        Dim objError As New Common.ErrorObj
        Dim List As New ArrayList

        Manage.VisitorManagement.GetDistinctLocation(List, objError)

        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Location.DataSource = List
        End If

    End Sub


  
End Class
