' Captures a visitor's fingerprint with the fingerprint ActiveX engine, shows each scan in the
' picture box and saves it when the user confirms. Before showing the form, the caller sets
' VisitorId and FingerPrintNo. Load starts the engine and capture. Each OnCapture event replaces
' one of the two template strings, chosen by FingerPrintNo. Save writes a JPG, stores both
' templates for the visitor and sets IsDirty so the caller can tell a save succeeded.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Manage
Public Class frmCaptureFingerprint


    Public VisitorId As Integer
    Public IsDirty As Boolean = False
    Public FingerPrintNo As Integer

    Public FpTemplate1 As String
    Public FpTemplate2 As String

    Private Sub frmCaptureFingerprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AxZKFPEngX1.CreateFPCacheDB()
        ' InitEngine returning 0 is treated as success; any other value is taken as no sensor, and
        ' the form closes at once.
        If AxZKFPEngX1.InitEngine() = 0 Then
            ' Any enrollment still in progress is cancelled so the engine is in plain capture mode
            ' before BeginCapture.
            If AxZKFPEngX1.IsRegister Then
                AxZKFPEngX1.CancelEnroll()
            End If

            AxZKFPEngX1.BeginCapture()

        Else
            MessageBox.Show("Sensor is not connected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    Private Sub AxZKFPEngX1_OnCapture(ByVal sender As System.Object, ByVal e As AxZKFPEngXControl.IZKFPEngXEvents_OnCaptureEvent) Handles AxZKFPEngX1.OnCapture
        Dim ret As Integer = 0

        Dim grp As Graphics = pcb_FingerPrint.CreateGraphics
        Dim hd As IntPtr = grp.GetHdc()
        ' The engine draws the scan straight onto the picture box's device context, scaled to the
        ' box's current size.
        AxZKFPEngX1.PrintImageAt(hd.ToInt32(), 0, 0, pcb_FingerPrint.Width, pcb_FingerPrint.Height)
        grp.ReleaseHdc(hd)
        grp.Dispose()

        ' Only the value 1 fills FpTemplate1; every other value, including 0, overwrites
        ' FpTemplate2, so the later scan always wins.
        If (FingerPrintNo = 1) Then
            FpTemplate1 = AxZKFPEngX1.GetTemplateAsString()
        Else
            FpTemplate2 = AxZKFPEngX1.GetTemplateAsString()
        End If

    End Sub

    Private Sub frmCaptureFingerprint_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.AxZKFPEngX1.Dispose()
        Me.AxZKFPEngX1 = Nothing
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim strFilePath As String
        ' For example, VisitorId 15 and FingerPrintNo 2 give "<VisitorFingerPrintPath>\15_2.jpg".
        strFilePath = Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & CInt(VisitorId) & "_" & FingerPrintNo & ".jpg"
        Try
            If IO.File.Exists(strFilePath) Then
                IO.File.Delete(strFilePath)
            End If

            AxZKFPEngX1.SaveJPG(strFilePath)
            Dim objErr As New Common.ErrorObj
            ' Both templates are sent, so a template not captured in this session is passed as
            ' whatever the caller preset, or Nothing.
            Manage.VisitorManagement.SaveVisitorsFPtemplate(VisitorId, FpTemplate1, FpTemplate2, objErr)
            ' An empty error message means the save succeeded; otherwise the form stays open and
            ' IsDirty stays False.
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            MessageBox.Show("Visitor FingerPrint Saved Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub


End Class
