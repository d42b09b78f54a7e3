''' <summary>
''' Gets a visitor photo from a webcam preview or from a chosen file, shows it in pcb_Photo and
''' saves it to the configured visitor photo folder. On load, OpenPreviewWindow creates an avicap32
''' capture window inside pcb_Photo and keeps its handle in hHwnd. CaptureImage copies the current
''' frame through the clipboard into pcb_Photo and then closes that window. Saving writes the image
''' as VisitorId_PhotoNo.jpg, sets IsDirty and closes the form, so callers set VisitorId and PhotoNo
''' before showing it and read IsDirty afterwards.
''' </summary>
Public Class frmCaptureVisitorPhoto
    Public VisitorId As Integer
    ''' <summary>
    ''' Set to True only after a successful save, so it tells the caller whether a new photo file
    ''' was written.
    ''' </summary>
    Public IsDirty As Boolean = False
    Public PhotoNo As Integer
    Private Const WM_CAP As Short = &H400S
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Short = 1
    Private iDevice As Integer = 0
    ''' <summary>
    ''' Capture window handle shared by OpenPreviewWindow and CaptureImage; it is destroyed after a
    ''' capture or after a failed driver connect.
    ''' </summary>
    Private hHwnd As Integer
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Object) As Integer
    Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
    Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean
    Private Sub frmCapture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without the avicap32 capture driver (as on Mono) the form still opens, says why, and
        ' keeps Browse and Save.
        Try
            OpenPreviewWindow()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Save stays disabled until a captured or browsed image is in pcb_Photo.
        btn_SavePhoto.Enabled = False
    End Sub

    Private Sub OpenPreviewWindow()
        Dim iHeight As Integer = pcb_Photo.Height
        Dim iWidth As Integer = pcb_Photo.Width
        btn_StartWebCam.Enabled = False
        ' The window starts at 640x480 and is resized to the picture box once the driver connects.
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, 640, 480, pcb_Photo.Handle.ToInt32, 0)
        ' If the driver does not connect, the window is destroyed and no preview is shown.
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            ' The preview rate is the interval between preview frames in milliseconds, so 66 gives
            ' roughly 15 frames per second.
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            ' SWP_NOMOVE and SWP_NOZORDER keep the position and stacking order, so only the size
            ' changes, matching pcb_Photo.
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, pcb_Photo.Width, pcb_Photo.Height, SWP_NOMOVE Or SWP_NOZORDER)
        Else
            DestroyWindow(hHwnd)
        End If
    End Sub

    Private Sub CaptureImage()
        ' The frame goes through the clipboard; if no bitmap is found there, nothing changes and
        ' the preview keeps running.
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        Dim i As IDataObject
        Dim bmap As Image
        i = Clipboard.GetDataObject()
        If (i.GetDataPresent(GetType(System.Drawing.Bitmap))) Then
            bmap = CType(i.GetData(GetType(System.Drawing.Bitmap)), Image)
            pcb_Photo.Image = bmap
            ' Closing the preview lets the still image show, and re-enabling Start allows a
            ' retake.
            DestroyWindow(hHwnd)
            btn_StartWebCam.Enabled = True
            btn_SavePhoto.Enabled = True
        End If
    End Sub

    Private Sub btn_StartWebCam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartWebCam.Click
        OpenPreviewWindow()
    End Sub

    Private Sub Btn_CapturePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CapturePhoto.Click
        Try
            CaptureImage()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    Private Sub btn_SavePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SavePhoto.Click
        ' For example, VisitorId 12 and PhotoNo 2 give "<VisitorPhotoPath>\12_2.jpg".
        Dim FullImage As String = Main.ObjMasterSettings.VisitorPhotoPath & "\" & VisitorId & "_" & PhotoNo & ".jpg"
        Try
            ' An existing file for the same visitor and photo number is deleted first, so the new
            ' photo replaces it.
            If System.IO.File.Exists(FullImage) Then
                System.IO.File.Delete(FullImage)
            End If
            ' The .jpg extension does not choose the encoding: the image is written in its own
            ' format, through a file stream so the path maps as the program's other file calls do.
            Using ImageFile As IO.Stream = IO.File.Create(FullImage)
                pcb_Photo.Image.Save(ImageFile, pcb_Photo.Image.RawFormat)
            End Using
            MessageBox.Show("Visitor Photo Saved Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        Catch ioexp As Exception
            ' On any failure the form stays open, IsDirty is unchanged and the full exception text
            ' is shown.
            MessageBox.Show(ioexp.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Btn_BrowsePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BrowsePhoto.Click
        Try
            ' If a preview is running, this grabs its frame and closes the capture window before
            ' the file dialog opens.
            CaptureImage()
        Catch ex As Exception
            'Incase image is already there.
        End Try
        With ofd
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg"
            ' FilterIndex counts from 1, so 2 preselects the image filter rather than All Files.
            .FilterIndex = 2
            If .ShowDialog() = DialogResult.OK Then
                ' Image.FromFile keeps the source file locked while the image is in use, so the
                ' image is read from a copy of the file's bytes: the file is released and the image
                ' keeps its own format for the save.
                Dim oldImage As Image = pcb_Photo.Image
                pcb_Photo.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(.FileName)))
                ' The previous image is disposed only after the new one is assigned, so pcb_Photo
                ' never holds a disposed image.
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If
        End With
        ' If the dialog was cancelled, Save is enabled only when an image is already shown.
        btn_SavePhoto.Enabled = pcb_Photo.Image IsNot Nothing
    End Sub

End Class
