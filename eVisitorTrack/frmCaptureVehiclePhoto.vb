' Lets the user pick an image file, previews it and saves it as the photo for one vehicle. The
' caller sets VehicleId first. Save stays disabled until a file is loaded, so pcb_Photo.Image is
' set by the time Save runs. The photo is written to VehiclePhotoPath as "<VehicleId>.jpg" and
' replaces any earlier photo for that vehicle.
Imports eTimeTrackLiteLibrary
Public Class frmCaptureVehiclePhoto


    Public VehicleId As Integer
    Private Sub frmCaptureVehiclePhoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btn_SavePhoto.Enabled = False
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_SavePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SavePhoto.Click
        Dim strFilePath As String = Main.ObjMasterSettings.VehiclePhotoPath & "\" & CInt(VehicleId) & ".jpg"
        Try
            If IO.File.Exists(strFilePath) Then
                IO.File.Delete(strFilePath)
            End If

            Using ImageFile As IO.Stream = IO.File.Create(strFilePath)
                ' The image is written in its original RawFormat, not converted to JPEG.
                pcb_Photo.Image.Save(ImageFile, pcb_Photo.Image.RawFormat)
            End Using
            MessageBox.Show("Vehicle Image Saved Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub Btn_BrowsePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BrowsePhoto.Click
        With ofd
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg"
            ' FilterIndex is 1-based, so 2 selects the image filter, not "All Files".
            .FilterIndex = 2
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Image.FromFile keeps the source file locked while the image is loaded.
                pcb_Photo.Image = System.Drawing.Image.FromFile(.FileName)
                btn_SavePhoto.Enabled = True
            End If
        End With
    End Sub

End Class
