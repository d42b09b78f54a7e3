' Lets the user get an employee photo from a webcam preview shown inside the picture box, or from
' a file, and then writes it to disk and hands its JPEG bytes back to the caller. The preview is
' an avicap32 capture window driven through SendMessage. Its handle lives in hHwnd, which opening,
' capturing and destroying the preview all share. A capture copies the current frame to the
' clipboard and reads it back as a Bitmap. Saving fills EmployeePic, sets IsDirty and closes the
' form, so a caller reads those fields after the form closes.
Imports System.IO

Public Class frmCaptureEmployeePhoto
    ''' <summary>
    ''' Reset to Nothing at the start of each save and filled only when the encode succeeds.
    ''' </summary>
    Public EmployeePic As Byte() = Nothing
    Public EmployeeCode As String
    ''' <summary>
    ''' Set only after both the file and the bytes are written, so the caller can tell a save from a
    ''' plain close.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmCapture_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            OpenPreviewWindow()
        Catch ex As Exception
            ' No capture driver (avicap32) on this system: the photo can still be browsed.
            MessageBox.Show(ex.Message)
        End Try
        ' Save stays disabled until a frame is captured or a file is chosen, so pcb_Photo.Image is
        ' set before saving.
        btn_SavePhoto.Enabled = False
    End Sub


    Private Sub OpenPreviewWindow()

        Dim iHeight As Integer = pcb_Photo.Height
        Dim iWidth As Integer = pcb_Photo.Width
        btn_StartWebCam.Enabled = False
        ' The window starts at 640x480 as a child of the picture box and is resized to the box
        ' below once the driver connects.
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, _
0, 640, 480, pcb_Photo.Handle.ToInt32, 0)


        ' A zero reply means driver iDevice did not attach, so the empty window is destroyed and
        ' no preview runs.
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then

            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            ' The rate is milliseconds per frame, so 66 gives about 1000/66, roughly 15 frames per
            ' second.
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)

            ' SWP_NOMOVE keeps the 0,0 position and SWP_NOZORDER makes HWND_BOTTOM ignored, so
            ' only the size changes.
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, pcb_Photo.Width, _
            pcb_Photo.Height, SWP_NOMOVE Or SWP_NOZORDER)

        Else


            DestroyWindow(hHwnd)


        End If

    End Sub

    Private Sub CaptureImage()

        Dim ClipboardBmp As IDataObject
        Dim Cbm As Bitmap
        Dim MemoryStream As MemoryStream

        Dim bitmap As Image



        ' The frame reaches .NET only through the clipboard, which replaces whatever the clipboard
        ' held before.
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)

        ClipboardBmp = Clipboard.GetDataObject
        ' With no bitmap on the clipboard nothing changes and the preview keeps running.
        If ClipboardBmp.GetDataPresent(GetType(Bitmap)) Then
            bitmap = ClipboardBmp.GetData(GetType(Bitmap))
            pcb_Photo.Image = bitmap
            ' The live preview is destroyed so the still frame shows, and Start is re-enabled to
            ' open a new preview.
            DestroyWindow(hHwnd)
            btn_StartWebCam.Enabled = True
            btn_SavePhoto.Enabled = True

        End If


    End Sub

    Private Sub btn_StartWebCam_Click(sender As Object, e As EventArgs) Handles btn_StartWebCam.Click
        OpenPreviewWindow()
    End Sub

    Private Sub Btn_CapturePhoto_Click(sender As Object, e As EventArgs) Handles Btn_CapturePhoto.Click
        Try
            CaptureImage()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_SavePhoto_Click(sender As Object, e As EventArgs) Handles btn_SavePhoto.Click

        ' For example, code E01 gives the settings folder followed by \E01.jpg.
        Dim strPath As String = Main.ObjMasterSettings.EmployeePhotoPath + "\" + EmployeeCode + ".jpg"
        EmployeePic = Nothing

        Try

            ' The old file is removed first so the new photo replaces it.
            If (IO.File.Exists(strPath)) Then
                IO.File.Delete(strPath)
            End If

            Dim tempImg As Image = pcb_Photo.Image
            ' Through a stream, so the path's separators are mapped as for any other file.
            Using ImageFile As IO.Stream = IO.File.Create(strPath)
                ' The file keeps the image's RawFormat, while EmployeePic below is always
                ' re-encoded as JPEG.
                tempImg.Save(ImageFile, tempImg.RawFormat)
            End Using
            Dim imageBytes As Byte() = Nothing

            If (pcb_Photo.Image IsNot Nothing) Then
                Dim X As New MemoryStream
                pcb_Photo.Image.Save(X, System.Drawing.Imaging.ImageFormat.Jpeg)
                ' The upper bound is Length - 1, so a 5000-byte stream gives indices 0 to 4999,
                ' exactly 5000 bytes.
                ReDim EmployeePic(X.Length - 1)
                ' Save leaves the position at the end, so without rewinding Read would copy
                ' nothing.
                X.Position = 0
                X.Read(EmployeePic, 0, X.Length)
            End If

            MessageBox.Show("Employee Photo Saved Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reached only when every step succeeded; any exception shows full details and keeps
            ' the form open.
            IsDirty = True
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Btn_BrowsePhoto_Click(sender As Object, e As EventArgs) Handles Btn_BrowsePhoto.Click
        Try
            CaptureImage()
        Catch ex As Exception

        End Try
      

            With ofd
                .CheckFileExists = True
                .ShowReadOnly = False
                .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg"
                ' FilterIndex is one-based, so 2 preselects the Bitmap Files entry.
                .FilterIndex = 2
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    pcb_Photo.Image = Image.FromFile(.FileName)
                End If
            End With
            btn_SavePhoto.Enabled = True

    End Sub

#Region "variables"
    ''' <summary>
    ''' Capture messages are offsets from WM_USER (&amp;H400), e.g. DRIVER_CONNECT = &amp;H400 + 10
    ''' = &amp;H40A.
    ''' </summary>
    Const WM_CAP = &H400S
    Const WM_CAP_DRIVER_CONNECT = WM_CAP + 10
    Const WM_CAP_DRIVER_DISCONNECT = WM_CAP + 11
    Const WM_CAP_EDIT_COPY = WM_CAP + 30
    Const WM_CAP_SET_PREVIEW = WM_CAP + 50
    Const WM_CAP_SET_PREVIEWRATE = WM_CAP + 52
    Const WM_CAP_SET_SCALE = WM_CAP + 53
    Const WS_CHILD = &H40000000
    Const WS_VISIBLE = &H10000000
    Const SWP_NOMOVE = &H2S
    Const SWP_NOSIZE = 1S
    Const SWP_NOZORDER = &H4S
    Const HWND_BOTTOM = 1S

    Dim iDevice As Integer = 0   ' Current device ID
    ''' <summary>
    ''' Holds the most recent capture window handle; destroying the window leaves this value
    ''' unchanged.
    ''' </summary>
    Dim hHwnd As Integer
#End Region

#Region "APIs"
    'The below section contains the declarations for the windows APIs that were used in this sample code


    Public Declare Function SendMessage Lib "user32" Alias _
        "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, _
        ByVal wParam As Integer, ByVal lParam As Object) As Integer
    Public Declare Function SetWindowPos Lib "user32" _
        (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, _
         ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, _
         ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
    Public Declare Function capCreateCaptureWindowA Lib "avicap32.dll" ( _
    ByVal lpszWindowName As String, ByVal dwStyle As Integer, _
    ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, _
    ByVal nHeight As Short, ByVal hWndParent As Integer, _
    ByVal nID As Integer) As Integer
    Public Declare Function capGetDriverDescriptionA Lib "avicap32.dll" ( _
    ByVal wDriver As Short, ByVal lpszName As String, _
    ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean

#End Region

End Class
