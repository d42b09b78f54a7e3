' Shows the photo stored with one device log record, whose table name and Id callers set in the
' shared fields before opening the form. On load it asks the library for the photo bytes and
' decodes them into the picture box. When no bytes come back it shows a fallback image instead,
' and any exception is reported in a message box.
Imports System.IO

Public Class frmViewAttendancePhoto
    Public Shared DeviceLogId As String
    Public Shared DeviceLogTableName As String

    Private Sub frmViewAttendancePhoto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Both shared fields must be set; in Visual Basic a Nothing string compares equal to "",
        ' so unset fields also skip loading and leave the picture box empty.
        If (DeviceLogTableName <> "" And DeviceLogId <> "") Then
            Try
                Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                Dim fileImage As Byte() = Nothing

                eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceLogPhotoById(fileImage, DeviceLogTableName, DeviceLogId, objError)
                ' GetDeviceLogPhotoById fills fileImage by reference; a Nothing result means the
                ' record has no photo.
                If (Not fileImage Is Nothing) Then
                    Dim ms As MemoryStream = New MemoryStream(fileImage, 0, fileImage.Length)
                    ms.Write(fileImage, 0, fileImage.Length)
                    pcb_AttendancePhoto.Image = Image.FromStream(ms, False)
                Else
                    ' The fallback image is expected as noPhoto.jpg inside the configured employee
                    ' photo folder.
                    pcb_AttendancePhoto.ImageLocation = Main.ObjMasterSettings.EmployeePhotoPath & "\noPhoto.jpg"
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
End Class
