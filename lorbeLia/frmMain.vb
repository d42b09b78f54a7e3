' Partial Windows Forms class that declares the main form's scheduling controls, its state and its
' cleanup. The controls are hour and minute combo boxes, checkboxes and link labels for absent and
' late/early SMS and email notifications and for extra attendance-log export times. The state
' fields are Boolean flags, DataSets, arrays of AxCZKEM device controls each paired with an
' Integer counter, DataViews, and Shared date strings. The constructor builds the controls through
' InitializeComponent, and Dispose releases the component container before the base form.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.IO
Imports System.Net.Mail

Imports Axzkemkeeper
Imports System.Windows.Forms

Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.eBase
Imports eTimeTrackLiteLibrary.DayPilot.Web.Ui.Enums

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents, so any method elsewhere in the class with a Handles
    ''' clause on them is wired up automatically whenever the field is assigned.
    ''' </summary>
    Friend WithEvents drp_AbsentSMSMMBegin As System.Windows.Forms.ComboBox
    Friend WithEvents drp_AbsentSMSHHBegin As System.Windows.Forms.ComboBox
    Friend WithEvents chk_SendAbsentSMS As System.Windows.Forms.CheckBox
    Friend WithEvents lnkSendAbsentSMS As System.Windows.Forms.LinkLabel
    Friend WithEvents drp_AbsentSMSMMEnd As System.Windows.Forms.ComboBox
    Friend WithEvents drp_AbsentSMSHHEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents drp_AbsentEmployeeMinute As System.Windows.Forms.ComboBox
    Friend WithEvents drp_AbsentEmployeeHour As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents drp_LateEarlyEmployeeMinute As System.Windows.Forms.ComboBox
    Friend WithEvents drp_LateEarlyEmployeeHour As System.Windows.Forms.ComboBox
    Friend WithEvents chk_AbsentMailToEmp As System.Windows.Forms.CheckBox
    Friend WithEvents chk_SendLateEarlyMailToEmp As System.Windows.Forms.CheckBox
    Friend WithEvents lnkSendAbsentEmailEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSendLateEarlyEmailEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents drp_AttLogsMin3 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_AttLogsHour3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents drp_AttLogsMin2 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_AttLogsHour2 As System.Windows.Forms.ComboBox

    'Declaration Block
    Private ExportAttLogsRunning As Boolean
    ''' <summary>
    ''' An Integer field starts at 0 until it is assigned.
    ''' </summary>
    Private AttLogsRunningCountTime As Integer

    Private SyncUserInfo As Boolean
    Private SyncDateTime As Boolean


    Private SendLateEarlyEmailNotificationRunning As Boolean
    Private SendAbsentEmailNotificationRunning As Boolean

    Private SendEmployeeLateEarlyEmailNotificationRunning As Boolean
    Private SendEmployeeAbsentEmailNotificationRunning As Boolean

    Private IsPageLoaded As Boolean
    ' Set once SaveSettings has written the settings.
    Private GoAhead As Boolean

    ''' <summary>
    ''' Dim at class level makes these Private, and each DataSet is created by its field initializer
    ''' before the constructor body runs, so none of them is Nothing once InitializeComponent
    ''' executes.
    ''' </summary>
    Dim LogeSSLDataSet As New DataSet
    Dim LogGalsatroDataSet As New DataSet
    Dim CentralServerShiftDataSet As New DataSet
    Dim EmployeeDataSet As New DataSet
    'For export Logs file
    Private eDataTransfer1() As AxCZKEM
    Private eDatatransferNumber As Integer = 0
    'For sync User info
    Private eDataTransfer1SyncUserInfo() As AxCZKEM
    ''' <summary>
    ''' The user-info and date/time sync arrays each have their own counter on the following lines,
    ''' so the three device arrays can be sized independently of each other.
    ''' </summary>
    Private eDataTransfer1SyncDateTime() As AxCZKEM
    Private eDatatransferNumberSyncUserInfo As Integer = 0
    Private eDatatransferNumberSyncDateTime As Integer = 0
    Private UploadLogsrunning As Boolean
    Private UploadLogsrunningTest1 As Boolean
    Private StopFlag As Boolean = False
    Private objDataView As DataView
    Private objDataViewSyncUserInfo As DataView
    Private objDataViewSyncDeviceDateTime As DataView

    ''' <summary>
    ''' Shared fields hold one value across every frmMain instance and start as Nothing, not an
    ''' empty string.
    ''' </summary>
    Private Shared LastDownloadedCentralDataDate As String
    Private Shared LastDownloadedCentralShiftDate As String

    Private Shared LastDownloadedLogDate As String
    Private Shared LastUploadedLogDate As String

    Private IsErrorOccuredFTPAttLogs As Boolean = False
    Private IsErrorOccuredFTPDeviceLogs As Boolean = False
    ''' <summary>
    ''' Public Shared, so other classes can read it without a form instance; it is Nothing until
    ''' assigned.
    ''' </summary>
    Public Shared oSMSAlertDetails As eTimeTrackLiteLibrary.Data.Master.SMSDetails
    Private SyncAbsentSMS As Boolean

    Private Shared LastExportedAttendanceLogsDataDate2 As String
    Private Shared LastExportedAttendanceLogsDataDate3 As String

    ''' <summary>
    ''' Field initializers, including the DataSets and counters, have already run when
    ''' InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only explicit disposal (disposing True) releases the container, and AndAlso skips the
        ' call when the designer never created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the Form's own cleanup always
        ' happens.
        MyBase.Dispose(disposing)
    End Sub
End Class
