Namespace Data.Master
    ''' <summary>A visit: who came (VisitorLogs row with its visitor's name, company, address and
    ''' mobile), whom they met, when they came and left ("1900-01-01" while not left) and the card.</summary>
    Public Class VisitorLogs
        Public Property VisitorLogId As Integer
        Public Property VisitorId As Integer
        Public Property VisitorName As String = ""
        Public Property VisitorCompany As String = ""
        Public Property VisitorAddress As String = ""
        Public Property VisitorMobileNo As String = ""
        Public Property EmployeeId As Integer
        Public Property EmployeeName As String = ""
        Public Property EmployeeCompany As String = ""
        Public Property EmployeeDepartment As String = ""
        Public Property EmployeeDesignation As String = ""
        Public Property EmployeeWorkPlace As String = ""
        Public Property EmployeeExtensionNo As String = ""
        Public Property Purpose As String = ""
        Public Property GateNo As String = ""
        Public Property VechileRegNo As String = ""
        Public Property VehicleType As String = ""
        Public Property VisitorIntime As Date
        ''' <summary>
        ''' Left at Date.MinValue, this is written as NULL by ToDbValue and not as 1900-01-01, so
        ''' the not-left value has to be set explicitly. A NULL column leaves it untouched on fill.
        ''' </summary>
        Public Property VisitorOutTime As Date
        Public Property VisitorStatus As String = ""
        Public Property BadgeValidity As String = ""
        Public Property MaterialCarried As String = ""
        ''' <summary>
        ''' Stays 0 when no card is given, and 0 is written as it is, not as NULL.
        ''' </summary>
        Public Property AccessCardId As Integer
        Public Property IdCard As String = ""
        Public Property VisitorLogRemarks As String = ""
        ''' <summary>
        ''' Written as 1 or 0 because NewCommand turns every Boolean parameter into an integer;
        ''' FillEntity reads it back through CBool.
        ''' </summary>
        Public Property IsAlone As Boolean
        ''' <summary>
        ''' This is a String, so a NULL column fills it with "" rather than a number.
        ''' </summary>
        Public Property NoofPeople As String = ""
    End Class
End Namespace
