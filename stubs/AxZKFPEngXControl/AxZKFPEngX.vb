' Stand-in for the fingerprint reader control AxZKFPEngXControl.AxZKFPEngX (an ActiveX control in
' the original): a device is not rebuilt. With no reader InitEngine answers 1 ("no reader"), which
' the forms handle. A reader is simulated by a file fingerprint.txt beside the program
' (AxZKFPEngX.TemplateFile) whose first line is a template: then InitEngine answers 0, BeginCapture
' raises OnCapture with that template, BeginEnroll raises OnImageReceived three times and then
' OnEnroll with it, and the cache identifies a template equal to a registered one.
Imports System.ComponentModel
Imports System.IO

Namespace AxZKFPEngXControl

    Public Class IZKFPEngXEvents_OnCaptureEvent
        Public actionResult As Boolean
        Public aTemplate As Object
        Public Sub New(actionResult As Boolean, aTemplate As Object)
            Me.actionResult = actionResult
            Me.aTemplate = aTemplate
        End Sub
    End Class

    Public Class IZKFPEngXEvents_OnEnrollEvent
        Public actionResult As Boolean
        Public aTemplate As Object
        Public Sub New(actionResult As Boolean, aTemplate As Object)
            Me.actionResult = actionResult
            Me.aTemplate = aTemplate
        End Sub
    End Class

    Public Class IZKFPEngXEvents_OnImageReceivedEvent
        Public aImageValid As Boolean
        Public Sub New(aImageValid As Boolean)
            Me.aImageValid = aImageValid
        End Sub
    End Class

    Public Delegate Sub IZKFPEngXEvents_OnCaptureEventHandler(sender As Object, e As IZKFPEngXEvents_OnCaptureEvent)
    Public Delegate Sub IZKFPEngXEvents_OnEnrollEventHandler(sender As Object, e As IZKFPEngXEvents_OnEnrollEvent)
    Public Delegate Sub IZKFPEngXEvents_OnImageReceivedEventHandler(sender As Object, e As IZKFPEngXEvents_OnImageReceivedEvent)

    Public Class AxZKFPEngX
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The simulated reader's template file; a test may point it elsewhere.</summary>
        Public Shared Property TemplateFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fingerprint.txt")

        Public Event OnCapture As IZKFPEngXEvents_OnCaptureEventHandler
        Public Event OnEnroll As IZKFPEngXEvents_OnEnrollEventHandler
        Public Event OnImageReceived As IZKFPEngXEvents_OnImageReceivedEventHandler

        Public Property OcxState As AxHost.State
        Public Property Threshold As Integer = 10
        Public Property OneToOneThreshold As Integer = 10
        Public Property FPEngineVersion As String = "10"

        Private Template As String
        Private Capturing, Enrolling As Boolean
        Private Images As Integer
        Private ReadOnly Ticker As New Timer() With {.Interval = 300}
        Private ReadOnly Caches As New Dictionary(Of Integer, List(Of KeyValuePair(Of Integer, String)))

        Public Sub New()
            AddHandler Ticker.Tick, AddressOf Scan
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>0 when the reader (template file) is there, 1 = no reader.</summary>
        Public Function InitEngine() As Integer
            If Not File.Exists(TemplateFile) Then Return 1
            Template = File.ReadAllLines(TemplateFile).FirstOrDefault(Function(l) l.Trim() <> "")
            Return If(Template Is Nothing, 1, 0)
        End Function

        Public Sub EndEngine()
            Ticker.Stop()
            Capturing = False : Enrolling = False
        End Sub

        Public ReadOnly Property IsRegister As Boolean
            Get
                Return Enrolling
            End Get
        End Property

        Public Sub BeginCapture()
            Capturing = Template IsNot Nothing
            Ticker.Enabled = Capturing OrElse Enrolling
        End Sub

        Public Sub BeginEnroll()
            Enrolling = Template IsNot Nothing
            Images = 0
            Ticker.Enabled = Capturing OrElse Enrolling
        End Sub

        Public Sub CancelEnroll()
            Enrolling = False
            Ticker.Enabled = Capturing
        End Sub

        ''' <summary>One finger on the reader a tick: three images make an enrollment, one a capture.</summary>
        Private Sub Scan(sender As Object, e As EventArgs)
            If Enrolling Then
                Images += 1
                RaiseEvent OnImageReceived(Me, New IZKFPEngXEvents_OnImageReceivedEvent(True))
                If Images >= 3 Then
                    Enrolling = False
                    Ticker.Enabled = Capturing
                    RaiseEvent OnEnroll(Me, New IZKFPEngXEvents_OnEnrollEvent(True, Template))
                End If
            ElseIf Capturing Then
                Capturing = False
                Ticker.Stop()
                RaiseEvent OnCapture(Me, New IZKFPEngXEvents_OnCaptureEvent(True, Template))
            End If
        End Sub

        Public Function GetTemplateAsString() As String
            Return If(Template, "")
        End Function

        ''' <summary>The stand-in has no image to draw.</summary>
        Public Sub PrintImageAt(hdc As Integer, x As Integer, y As Integer, aWidth As Integer, aHeight As Integer)
        End Sub

        ''' <summary>Writes a blank image: the stand-in reads no picture of the finger.</summary>
        Public Sub SaveJPG(FileName As String)
            Using b As New Bitmap(152, 200)
                Using g = Graphics.FromImage(b)
                    g.Clear(Color.White)
                End Using
                Using Output As Stream = File.Create(FileName)
                    b.Save(Output, Imaging.ImageFormat.Jpeg)
                End Using
            End Using
        End Sub

        Public Function CreateFPCacheDB() As Integer
            Dim handle = Caches.Count + 1
            Caches(handle) = New List(Of KeyValuePair(Of Integer, String))
            Return handle
        End Function

        Public Sub FreeFPCacheDB(fpcHandle As Integer)
            Caches.Remove(fpcHandle)
        End Sub

        Public Function AddRegTemplateStrToFPCacheDB(fpcHandle As Integer, FPID As Integer, ASregTemplate As String) As Integer
            If Not Caches.ContainsKey(fpcHandle) Then Return 0
            Caches(fpcHandle).Add(New KeyValuePair(Of Integer, String)(FPID, ASregTemplate))
            Return 1
        End Function

        Public Function AddRegTemplateToFPCacheDB(fpcHandle As Integer, FPID As Integer, pRegTemplate As Object) As Integer
            Return AddRegTemplateStrToFPCacheDB(fpcHandle, FPID, If(TypeOf pRegTemplate Is Byte(), Convert.ToBase64String(CType(pRegTemplate, Byte())), CStr(pRegTemplate)))
        End Function

        ''' <summary>Answers the id registered with an equal template (score 100), else -1.</summary>
        Public Function IdentificationFromStrInFPCacheDB(fpcHandle As Integer, AsTemplate As String, ByRef Score As Integer, ByRef ProcessedFPNumber As Integer) As Integer
            Score = 0
            If Not Caches.ContainsKey(fpcHandle) Then Return -1
            ProcessedFPNumber = Caches(fpcHandle).Count
            For Each entry In Caches(fpcHandle)
                If entry.Value = AsTemplate Then
                    Score = 100
                    Return entry.Key
                End If
            Next
            Return -1
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Ticker.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
