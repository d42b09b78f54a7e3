Namespace Data.Master
    ''' <summary>The SMS gateway settings and the absentee SMS rules.</summary>
    Public Class SMSDetails
        Public Property SMSURL As String = ""
        Public Property SMSEnable As Boolean
        Public Property SMSTextFormat As String = ""
        Public Property SMSForAbsentees As Boolean
        Public Property SMSForSinglePunch As Boolean
        Public Property AbsentTextFormat As String = ""
        ''' <summary>
        ''' AbsentBeginTime, AbsentEndTime and LastRunDate are text, so no time or date check
        ''' happens here.
        ''' </summary>
        Public Property AbsentBeginTime As String = ""
        Public Property AbsentEndTime As String = ""
        ''' <summary>
        ''' NewLogDiffTimeinHr is an Integer, so only whole numbers fit, and it starts at 0.
        ''' </summary>
        Public Property NewLogDiffTimeinHr As Integer
        Public Property LastRunDate As String = ""
    End Class
End Namespace
