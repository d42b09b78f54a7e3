' Enrolls one fingerprint from an attached sensor control and saves it as an employee's biometric
' record, using FPVersion, EmployeeId, RegisterFID and EmpCode set by the caller. When shown, the
' form initialises the engine and starts enrollment, and each image is drawn and advances the take
' prompt. A finished enrollment is saved through LoadEmpFpInDB, a failed one restarts, and closing
' the form always ends the engine.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Threading
Public Class frmRegisterEmployeeFingerPrintFromSensor
    Dim tempstr As String
    Dim fpcHandle As Integer
    Public RegisterFID As Integer
    Public ExistsRegisterFID As String
    ''' <summary>
    ''' Take number shown in prompts: 1 at start, plus one per image, and 0 after a failed
    ''' enrollment.
    ''' </summary>
    Dim RegisteredIdCount As Integer = 0
    ''' <summary>
    ''' Rises by one per successful enrollment and is used only as the cache id; the saved record
    ''' uses RegisterFID.
    ''' </summary>
    Dim FID As Integer ' Finger ID Number as in Biometric Device
    Public EmpName As String = ""
    Public EmpCode As String = ""
    ''' <summary>
    ''' Set true only when the save reports no error message, so a caller can check it after the
    ''' form closes.
    ''' </summary>
    Public IsFingerRegisteredSuccessfully As Boolean = False
    Dim isValidFinger As Boolean = False
    Public EmployeeId As Integer
    Public FPVersion As String
    Private Sub frmRegisterEmployeeFingerPrintFromSensor_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.lblStatus.Text = "Sensor Initialising...Please Wait.."
        Application.DoEvents()
    End Sub

    Private Sub frmRegisterEmployeeFingerPrintFromSensor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Application.DoEvents()
        ' The engine version must be set before InitEngine, so the templates are made in the
        ' version that the saved record is labelled with.
        AxZKFPEngX1.FPEngineVersion = FPVersion
        Dim Isconnected As Boolean = IsSensorConnected()
        If Isconnected Then
            RegisteredIdCount = 1
            ' Clears any pending enrollment so BeginEnroll starts from the first capture.
            AxZKFPEngX1.CancelEnroll()
            lblStatus.Text = "Take 1. Please Press Finger.."
            Thread.Sleep(3000)
            AxZKFPEngX1.BeginEnroll()
        Else
            MessageBox.Show("Unable To Connect the Sensor ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    'return False after exception
    Public Function IsSensorConnected() As Boolean
        Try
            Dim SensorError As Integer = AxZKFPEngX1.InitEngine
            ' A nonzero code falls past this If with no Return, so the function yields False.
            If SensorError = 0 Then 'Success
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function


    Private Sub AxZKFPEngX1_OnEnroll(sender As Object, e As AxZKFPEngXControl.IZKFPEngXEvents_OnEnrollEvent) Handles AxZKFPEngX1.OnEnroll
        isValidFinger = True
        Me.lblStatus.Text = "Please Stop.. FP is Being Registered .."
        If e.actionResult Then
            FID = FID + 1
            AxZKFPEngX1.AddRegTemplateToFPCacheDB(fpcHandle, FID, e.aTemplate)
            tempstr = ""
            tempstr = AxZKFPEngX1.GetTemplateAsString()
            LoadEmpFpInDB(tempstr)
        Else
            lblStatus.Text = "Registration Failed .. Please try again"
            Thread.Sleep(3000)
            lblStatus.Text = "Please Press your Finger again .."
            AxZKFPEngX1.CancelEnroll()
            ' Resetting to 0 makes the next received image show "Take 1".
            RegisteredIdCount = 0
            AxZKFPEngX1.BeginEnroll()
            pctbox_Fp.Image = Nothing
        End If

    End Sub
    Public Sub LoadEmpFpInDB(FingerPrintTemplates As String)
        Dim strFPTemplates As New ArrayList
        Dim strFIDs As New ArrayList
        strFPTemplates.Add(FingerPrintTemplates)
        strFIDs.Add(RegisterFID)
        Dim objcom As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        ' The template and FID lists are parallel and pair at index 0; an empty objcom.Message
        ' afterwards means the save succeeded.
        eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeeBio(EmployeeId, "", "", 0, strFPTemplates, "", FPVersion, objcom, strFIDs, CStr(RegisterFID), -1)
        If objcom.Message <> "" Then
            MessageBox.Show(objcom.Message)
        Else
            MessageBox.Show("FId " & RegisterFID & " for Employee " & EmpCode & " Register Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsFingerRegisteredSuccessfully = True
        End If
    End Sub
    Private Sub AxZKFPEngX1_OnImageReceived(sender As Object, e As AxZKFPEngXControl.IZKFPEngXEvents_OnImageReceivedEvent) Handles AxZKFPEngX1.OnImageReceived
        Dim g As Graphics = pctbox_Fp.CreateGraphics()
        Dim hdc As System.IntPtr = g.GetHdc()
        ' Paints the engine's current image straight onto the picture box surface through its
        ' device context.
        AxZKFPEngX1.PrintImageAt(hdc.ToInt32(), 0, 0, pctbox_Fp.Width, pctbox_Fp.Height)
        g.ReleaseHdc(hdc)
        g.Dispose()
        ' After the first image the prompt reads "Take 2", naming the next press.
        RegisteredIdCount = RegisteredIdCount + 1
        Application.DoEvents()
        Me.lblStatus.Text = "Take " & RegisteredIdCount & ". Please Press Finger.."

    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub frmRegisterEmployeeFingerPrintFromSensor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the one after a failed connection.
        AxZKFPEngX1.EndEngine()
    End Sub
End Class
