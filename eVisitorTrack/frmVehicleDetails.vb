' Creates or edits one vehicle record through a Windows form and keeps a photo file for it on
' disk. On load, the form fills the vehicle-type list. A nonzero VehicleId in objVehicle loads
' that vehicle's details and photo, while zero puts the form in add mode. Saving copies the fields
' into objVehicle, calls add or update depending on the id, then writes the picture box image to a
' file named after the id. The capture button saves an unsaved vehicle first so the capture form
' receives an id, and Isdirty becomes true after any successful save.
Imports System.IO
Imports eTimeTrackLiteLibrary

Public Class frmVehicleDetails

    ''' <summary>
    ''' Set by the caller before the form loads: a VehicleId of 0 means a new vehicle, and any other
    ''' value means an existing one to load and update.
    ''' </summary>
    Public objVehicle As New Data.Master.Vehicle
    Public Isdirty As Boolean = False

    Private Sub frmVehicleDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        pct_Photo.ImageLocation = My.Application.Info.DirectoryPath & "\VehiclePhotos\nophoto.jpg"
        LoadVehicleType()
        ' The Add or Update text chosen here is what btn_Save_Click later reads to pick its
        ' success message.
        If objVehicle.VehicleId = 0 Then
            btn_Save.Text = "Add"
            drp_VehicleType.Text = "None"
        Else
            LoadVehicleDeatils()
            btn_Save.Text = "Update"
        End If

    End Sub

    Private Sub LoadVehicleDeatils()

        Dim objError As New Data.Common.ErrorObj
        ' The call fills objVehicle in place from its VehicleId; only an empty error message lets
        ' the values reach the form.
        Manage.VehicleManagement.GetVehicleDetailsById(objVehicle, objError)
        If objError.Message = "" Then
            txt_VehicleNumber.Text = objVehicle.VehicleNumber
            txt_Brand.Text = objVehicle.VehicleBrand
            txt_VehicleModel.Text = objVehicle.VehicleModel
            txt_VehicleEdition.Text = objVehicle.VehicleEdition
            txt_VehicleOwnerName.Text = objVehicle.VehicleOwnerName
            drp_VehicleType.Text = objVehicle.VehicleType
            txt_VehicleOwnerPhoneNumber.Text = objVehicle.VehicleOwnerPhoneNumber
            LoadVehiclePhoto(objVehicle.VehicleId)
        Else
            MessageBox.Show(objError.Message)
        End If

    End Sub

    Private Function SaveVehicle(ByRef objVehicle As Data.Master.Vehicle, ByRef ObjError As Data.Common.ErrorObj) As Boolean
        ' A fresh error object replaces the one passed in, so a message left from an earlier call
        ' never carries over.
        ObjError = New Data.Common.ErrorObj
        objVehicle.VehicleNumber = txt_VehicleNumber.Text
        objVehicle.VehicleBrand = txt_Brand.Text
        objVehicle.VehicleEdition = txt_VehicleEdition.Text
        objVehicle.VehicleModel = txt_VehicleModel.Text
        objVehicle.VehicleOwnerName = txt_VehicleOwnerName.Text
        objVehicle.VehicleType = drp_VehicleType.Text
        objVehicle.VehicleOwnerPhoneNumber = txt_VehicleOwnerPhoneNumber.Text
        If objVehicle.VehicleId <> 0 Then
            Manage.VehicleManagement.UpdateVehicle(objVehicle, ObjError)
        Else
            Manage.VehicleManagement.AddVehicle(objVehicle, ObjError)
        End If
        ' The photo is written under whatever VehicleId objVehicle holds after the add or update
        ' call, e.g. id 7 gives 7.jpg.
        SavePhoto(objVehicle.VehicleId)
    End Function


    Private Sub btn_Save_Click(sender As Object, e As EventArgs) Handles btn_Save.Click

        Dim objError As New Data.Common.ErrorObj

        SaveVehicle(objVehicle, objError)
        ' Both branches differ only in wording; Isdirty is set and the form closed only when the
        ' error message is empty.
        If btn_Save.Text = "Update" Then
            If objError.Message = "" Then
                MessageBox.Show("Vehicle Updated Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Isdirty = True
                Me.Close()
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            If objError.Message = "" Then
                MessageBox.Show("Vehicle Added Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Isdirty = True
                Me.Close()
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub SavePhoto(ByVal VehicleId As Integer)

        ' Id 12 maps to "<VehiclePhotoPath>\12.jpg"; LoadVehiclePhoto and btn_photoClear_Click
        ' build the same path.
        Dim Filepath As String = Main.ObjMasterSettings.VehiclePhotoPath & "\" & VehicleId & ".jpg"

        Try
            ' The old file is deleted before Create, and the image keeps its RawFormat despite the
            ' .jpg name; any exception here is swallowed silently.
            If System.IO.File.Exists(Filepath) = True Then
                System.IO.File.Delete(Filepath)
            End If
            Using ImageFile As IO.Stream = IO.File.Create(Filepath)
                pct_Photo.Image.Save(ImageFile, pct_Photo.Image.RawFormat)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_photoCapture_Click(sender As Object, e As EventArgs) Handles btn_photoCapture.Click
        Dim objError As New Data.Common.ErrorObj
        ' A new vehicle is saved first because the capture form needs an id to name the photo
        ' file.
        If objVehicle.VehicleId = 0 Then
            'might be possible that Vehicle not saved.
            SaveVehicle(objVehicle, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Isdirty = True
            End If

        End If
        Dim frmCapturePhoto As New frmCaptureVehiclePhoto
        frmCapturePhoto.VehicleId = objVehicle.VehicleId
        frmCapturePhoto.Owner = Me
        frmCapturePhoto.ShowDialog()
        ' Rereads the file from disk after the dialog closes, picking up any photo the capture
        ' form wrote.
        LoadVehiclePhoto(objVehicle.VehicleId)
    End Sub

    Public Sub LoadVehiclePhoto(ByVal VehicleId As Integer)
        pct_Photo.ImageLocation = ""
        Dim Filepath As String = Main.ObjMasterSettings.VehiclePhotoPath & "\" & VehicleId & ".jpg"
        Try
            ' With no file for this id, the default image from the application folder is shown.
            If System.IO.File.Exists(Filepath) = True Then
                pct_Photo.ImageLocation = Filepath
            Else
                pct_Photo.ImageLocation = My.Application.Info.DirectoryPath & "\VehiclePhotos\noPhoto.jpg"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_photoClear_Click(sender As Object, e As EventArgs) Handles btn_photoClear.Click
        ' The stored photo is deleted at once, not on save; for an unsaved vehicle the id used is
        ' 0.
        Dim Filepath As String = Main.ObjMasterSettings.VehiclePhotoPath & "\" & objVehicle.VehicleId & ".jpg"

        Try
            If System.IO.File.Exists(Filepath) = True Then
                System.IO.File.Delete(Filepath)
            End If
            pct_Photo.ImageLocation = My.Application.Info.DirectoryPath & "\VehiclePhotos\noPhoto.jpg"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadVehicleType()
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ArVehicleType As New ArrayList
        Manage.VehicleManagement.GetVehicleTypeList(ArVehicleType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' On a lookup error the Exit Sub above leaves the combo unbound.
        drp_VehicleType.DataSource = ArVehicleType
    End Sub

End Class
