' Holds one device's name, IP, number, type, log record count and last mail date as a plain data
' object, whose properties read and write their backing fields directly with no validation.
Option Strict On
Public Class DeviceLogRecordCount
#Region "Declarations"
    Private M_DeviceName As String
    Private M_DeviceIP As String
    Private M_DeviceNumber As String
    ''' <summary>
    ''' Starts at 0 until assigned; the setter stores any Integer, negatives included.
    ''' </summary>
    Private M_logRecordCount As Integer
    Private M_DeviceType As String
    ''' <summary>
    ''' Starts as Date.MinValue until assigned, because Date is a value type and not nullable.
    ''' </summary>
    Private M_LastMailSentDate As Date

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Stored as a String, so no numeric format is enforced; the String properties return Nothing
    ''' until set.
    ''' </summary>
    Public Property DeviceNumber() As String
        Get
            Return M_DeviceNumber
        End Get
        Set(ByVal value As String)
            M_DeviceNumber = value
        End Set
    End Property
    Public Property DeviceType() As String
        Get
            Return M_DeviceType
        End Get
        Set(ByVal value As String)
            M_DeviceType = value
        End Set
    End Property
    Public Property DeviceName() As String
        Get
            Return M_DeviceName
        End Get
        Set(ByVal value As String)
            M_DeviceName = value
        End Set
    End Property
    Public Property DeviceIP() As String
        Get
            Return M_DeviceIP
        End Get
        Set(ByVal value As String)
            M_DeviceIP = value
        End Set
    End Property
    Public Property logRecordCount() As Integer
        Get
            Return M_logRecordCount
        End Get
        Set(ByVal value As Integer)
            M_logRecordCount = value
        End Set
    End Property
    Public Property LastMailSentDate() As Date
        Get
            Return M_LastMailSentDate
        End Get
        Set(ByVal value As Date)
            M_LastMailSentDate = value
        End Set
    End Property
#End Region

End Class
