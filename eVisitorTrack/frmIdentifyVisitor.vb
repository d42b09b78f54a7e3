' Identifies a visitor by fingerprint against every fingerprint template stored in the database.
' On load the engine is started, the stored templates are put into an in-memory cache, and capture
' begins. Each capture draws the image and matches the scanned template against the cache. A match
' sets MatchingEmpCode and IsDirty and then closes the form. The cache handle, fpcHandle, is
' created while loading and freed when the form closes, together with the engine.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Public Class frmIdentifyVisitor

    ''' <summary>
    ''' Result read by the caller after the form closes; it is left empty when nothing matched.
    ''' </summary>
    Public MatchingEmpCode As String = ""

    Private tempstr As String
    Private fpcHandle As Integer

    Private FID As Integer
    Dim isValidFinger As Boolean = False
    Dim arrVisitorFP As New ArrayList()

    ''' <summary>
    ''' Becomes True only after a successful match, so the caller can tell a match from a plain
    ''' close.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private isEngineEnded As Boolean = False

#Region " Form Closing"
    Private Sub frmIdentifyVisitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The cache is freed before the engine ends because the handle belongs to that engine
        ' instance.
        AxZKFPEngX1.FreeFPCacheDB(fpcHandle)
        AxZKFPEngX1.EndEngine()
        isEngineEnded = True
    End Sub
#End Region


    Private Sub frmIdentifyVisitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If IsSensorConnected() Then  'Start Sensor
            GetStaffFingerprintsFromDB(arrVisitorFP)
            ' GetStaffFingerprintsFromDB closes the form when the database reports an error. If
            ' FormClosing has already ended the engine, capture must not start.
            If isEngineEnded Then
                Exit Sub
            End If
            lblStatus.Text = "Please Place Finger on sensor .."

            ' An enrollment still in progress is cancelled so that BeginCapture delivers plain
            ' captures to OnCapture.
            If AxZKFPEngX1.IsRegister Then
                AxZKFPEngX1.CancelEnroll()
            End If
            AxZKFPEngX1.BeginCapture()
        Else
            MessageBox.Show("Unable To Connect the Sensor ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

    End Sub


    Private Sub AxZKFPEngX1_OnCapture(ByVal sender As System.Object, ByVal e As AxZKFPEngXControl.IZKFPEngXEvents_OnCaptureEvent) Handles AxZKFPEngX1.OnCapture

        ' The image is drawn for every capture, successful or not. The device context is released
        ' before the Graphics object is disposed.
        Dim gr As Graphics = pctbox_Fp.CreateGraphics
        Dim ptr As IntPtr = gr.GetHdc

        AxZKFPEngX1.PrintImageAt(ptr.ToInt32, 0, 0, pctbox_Fp.Width, pctbox_Fp.Height)
        gr.ReleaseHdc(ptr)
        gr.Dispose()

        If e.actionResult = True Then
            Dim tmp As String = ""
            Try
                ' Cleared first so a value from an earlier scan never survives a failed match. Any
                ' exception is ignored and capture carries on.
                MatchingEmpCode = ""
                tmp = AxZKFPEngX1.GetTemplateAsString()

                If VerifyFingerprint1toN(tmp, MatchingEmpCode) Then  ' If fingerprint matches from DB
                    IsDirty = True
                    Me.Close()
                Else
                    MessageBox.Show(" No Match Found. ", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MatchingEmpCode = ""
                End If
                Me.Refresh()

            Catch ex As Exception
            End Try

        End If

    End Sub

    Private Sub SaveFingerPrint(ByVal MatchedVisitorLogId As Int32, ByVal VisitorLogId As Int32)

        ' Copies the matched visitor's file to the new log id. For example, ids 17 and 25 copy
        ' "17.jpg" to "25.jpg" in the fingerprint folder. An existing destination is deleted first
        ' because File.Copy without overwrite throws.
        Dim strDestFile As String = Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & VisitorLogId & ".jpg"
        Dim strSourceFile As String = Main.ObjMasterSettings.VisitorFingerPrintPath & "\" & MatchedVisitorLogId & ".jpg"

        Try
            If System.IO.File.Exists(strDestFile) Then
                System.IO.File.Delete(strDestFile)
            End If

            System.IO.File.Copy(strSourceFile, strDestFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub SavePhoto(ByVal MatchedVisitorLogId As Int32, ByVal VisitorLogId As Int32)

        ' Same copy as SaveFingerPrint, but in the photo folder, and failures are silent.
        Dim strDestFile As String = Main.ObjMasterSettings.VisitorPhotoPath & "\" & VisitorLogId & ".jpg"
        ' Copy File From Matched Directory 
        Dim strSourceFile As String = Main.ObjMasterSettings.VisitorPhotoPath & "\" & MatchedVisitorLogId & ".jpg"

        Try

            If System.IO.File.Exists(strDestFile) Then
                System.IO.File.Delete(strDestFile)
            End If

            System.IO.File.Copy(strSourceFile, strDestFile)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Public Sub GetStaffFingerprintsFromDB(ByRef arrVisitorFP As ArrayList)
        Dim Error_Message As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        eTimeTrackLiteLibrary.Manage.VisitorManagement.GetFingerprint(arrVisitorFP, Error_Message)
        ' A non-empty message means the load failed. The method returns before creating the cache,
        ' so fpcHandle keeps its previous value.
        If Error_Message.Message <> "" Then
            MessageBox.Show(Error_Message.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        Dim iNumberOfSlaps As Integer

        fpcHandle = AxZKFPEngX1.CreateFPCacheDB()

        Dim iCount As Integer

        ' Fetch fingerprint template from Database and store in Cache
        For iNumberOfSlaps = 0 To arrVisitorFP.Count - 1

            'Finger Template
            Dim FpTemplate1Str As String = ""
            Dim FpTemplate2Str As String = ""

            ' Each visitor has two optional template slots, and both are registered under the same
            ' VisitorId. Empty slots are skipped. The length returned in iCount is not used.
            If CType(arrVisitorFP(iNumberOfSlaps), eTimeTrackLiteLibrary.Data.Master.Visitors).FpTemplate1 <> "" Then
                AxCZKEM1.FPTempConvertStr(CType(arrVisitorFP(iNumberOfSlaps), eTimeTrackLiteLibrary.Data.Master.Visitors).FpTemplate1, FpTemplate1Str, iCount)
                AxZKFPEngX1.AddRegTemplateStrToFPCacheDB(fpcHandle, CType(arrVisitorFP(iNumberOfSlaps), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorId, FpTemplate1Str)
            End If

            If CType(arrVisitorFP(iNumberOfSlaps), eTimeTrackLiteLibrary.Data.Master.Visitors).FpTemplate2 <> "" Then
                AxCZKEM1.FPTempConvertStr(CType(arrVisitorFP(iNumberOfSlaps), eTimeTrackLiteLibrary.Data.Master.Visitors).FpTemplate2, FpTemplate2Str, iCount)
                AxZKFPEngX1.AddRegTemplateStrToFPCacheDB(fpcHandle, CType(arrVisitorFP(iNumberOfSlaps), eTimeTrackLiteLibrary.Data.Master.Visitors).VisitorId, FpTemplate2Str)
            End If

        Next


    End Sub
   
    Public Function IsSensorConnected() As Boolean
        Try
            ' InitEngine returns 0 on success. Any other value falls to the end of the function,
            ' which returns the default False.
            If AxZKFPEngX1.InitEngine = 0 Then
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' We use the fingerprint caching to identify the fingerprints
    ''' </summary>
    Public Function VerifyFingerprint1toN(ByVal strCurrentTemplate As String, ByRef MatchingEmpCode As String) As Boolean

        Dim iCount As Integer
        Dim strNewTemplate As String = ""

        ' The captured template goes through the same conversion as the stored ones, so both are
        ' in one format before matching.
        AxCZKEM1.FPTempConvertStr(strCurrentTemplate, strNewTemplate, iCount)

        Dim Score As Integer = 0

        If IdentifyFPMatch(fpcHandle, strNewTemplate, MatchingEmpCode, Score) = True Then
            Return True
        End If
        Return False

    End Function
    Public Function IdentifyFPMatch(ByVal FpcHandle As Integer, ByVal temp1 As String, ByRef EmpCode As String, ByRef Score As Integer) As Boolean
        Dim index As Integer = 0
        Dim visitorId As Integer = 0
        ' Both engine thresholds are lowered to 10, and the result is then accepted at a score of
        ' 9 or more.
        AxZKFPEngX1.OneToOneThreshold = 10
        AxZKFPEngX1.Threshold = 10

        index = 0
        Score = 0      'value would be returned in score parameter from sdk
        visitorId = 0

        index = AxZKFPEngX1.IdentificationFromStrInFPCacheDB(FpcHandle, temp1, Score, visitorId)

        ' A negative index means no hit. For example, index 42 with score 12 is accepted, and
        ' EmpCode becomes "42".
        If index >= 0 And Score >= 9 Then
            EmpCode = index         'return matched id
            Return True
        End If
        Return False

    End Function


End Class
