Namespace Data.Admin
    ''' <summary>The one row of settings shared by the programs, with the licence state read from it.</summary>
    Public Class MasterSettings
        ''' <summary>
        ''' On a new instance every string property here starts as "", not Nothing. Every Integer
        ''' starts at 0 and every Boolean at False.
        ''' </summary>
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Version As String = ""
        Public Property DatabaseType As String = ""
        ''' <summary>
        ''' License, LicenseStatus and IsValidLicense are held separately, and nothing in this class
        ''' derives one from another.
        ''' </summary>
        Public Property License As String = ""
        Public Property LicenseStatus As String = ""
        Public Property ActivationCode As String = ""
        ''' <summary>
        ''' ActivationCode and ActivationCodeFromFile are two independent strings, so both values
        ''' can be held and compared.
        ''' </summary>
        Public Property ActivationCodeFromFile As String = ""
        Public Property IsValidLicense As Boolean
        ''' <summary>
        ''' ExpiryDate, LastWebCheckDate and the time and date settings below are kept as text.
        ''' Their format is whatever the code that fills them writes; nothing here parses them.
        ''' </summary>
        Public Property ExpiryDate As String = ""
        ''' <summary>
        ''' LEmployees and LDevices are plain integers and start at 0.
        ''' </summary>
        Public Property LEmployees As Integer
        Public Property LDevices As Integer
        Public Property WebURL As String = ""
        Public Property WebCheckDays As Integer
        Public Property LastWebCheckDate As String = ""
        Public Property IsAlphaNumericEmployeeCode As Boolean
        Public Property IsEmpCodeAndEmpCodeInDeviceIsSame As Boolean
        Public Property IsFixedShift As Boolean
        Public Property IsAutoShift As Boolean
        Public Property shiftBeginTime As String = ""
        Public Property shiftEndTime As String = ""
        Public Property AttendanceYearStartDate As String = ""
        Public Property AttendanceYearStartMonth As String = ""
        Public Property ExtraHourShiftExpires As String = ""
        Public Property PunchBeginDuration As String = ""
        Public Property MinDiffBetweenTwoPunch As Integer
        Public Property IsAutoBackUp As Boolean
        Public Property BackUpdays As Integer
        Public Property AutoBackuppath As String = ""
        ''' <summary>
        ''' LastBackUpDate is the only Date here, so a new instance holds Date.MinValue rather than
        ''' "".
        ''' </summary>
        Public Property LastBackUpDate As Date
        Public Property IsAutoClearLogs As Boolean
        Public Property EmployeePhotoPath As String = ""
        Public Property VisitorPhotoPath As String = ""
        Public Property VisitorFingerPrintPath As String = ""
        Public Property VehiclePhotoPath As String = ""
        Public Property MemoSignature As String = ""
        ''' <summary>
        ''' The memo settings come in Subject/Text pairs, one pair per memo kind.
        ''' </summary>
        Public Property MemoAbsentSubject As String = ""
        Public Property MemoAbsentText As String = ""
        Public Property MemoLateEarlySubject As String = ""
        Public Property MemoLateEarlyText As String = ""
        Public Property MemoMissedPunchSubject As String = ""
        Public Property MemoMissedPunchText As String = ""
        Public Property MemoHalfDayForLateEarlySubject As String = ""
        Public Property MemoHalfDayForLateEarlyText As String = ""
    End Class
End Namespace
