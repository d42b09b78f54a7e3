Namespace Data.Master
    ''' <summary>An employee: the record kept in Employees (with its other details), the names of its company, department and category, and its login's allowed departments.</summary>
    Public Class Employee
        ''' <summary>
        ''' Every String property starts as an empty string, so none reads Nothing unless a caller
        ''' assigns it; every Integer id starts at 0.
        ''' </summary>
        Public Property EmployeeId As Integer
        Public Property EmployeeCode As String = ""
        Public Property EmployeeName As String = ""
        Public Property CompanyId As Integer
        Public Property DepartmentId As Integer
        Public Property CategoryId As Integer
        Public Property Status As String = ""
        ''' <summary>
        ''' DOJ, DOC, DOR and DOB are Date values, so an unset one reads as Date.MinValue rather
        ''' than Nothing; in Visual Basic, comparing a Date with Nothing tests for that same default
        ''' value.
        ''' </summary>
        Public Property DOJ As Date
        Public Property DOC As Date
        Public Property DOR As Date
        Public Property Designation As String = ""
        Public Property EmployementType As String = ""
        Public Property Location As String = ""
        Public Property Grade As String = ""
        Public Property Team As String = ""
        Public Property ShiftGroupId As Integer
        Public Property ShiftRosterId As Integer
        Public Property HolidayGroup As Integer
        Public Property Gender As String = ""
        Public Property AadhaarNumber As String = ""
        Public Property DeviceCode As String = ""
        Public Property EmployeeRFIDNumber As String = ""
        Public Property DeviceExpiryRule As Integer
        ''' <summary>
        ''' Unlike the Date properties, the device expiry start and end are text, so no date check
        ''' happens here and callers must parse them.
        ''' </summary>
        Public Property DeviceExpirySartDate As String = ""
        Public Property DeviceExpiryEndDate As String = ""
        Public Property LastModifiedBy As String = ""
        ''' <summary>
        ''' RecordStatus is the only Integer here with a non-zero default, so a new Employee starts
        ''' at 1 while every other Integer starts at 0.
        ''' </summary>
        Public Property RecordStatus As Integer = 1
        ''' <summary>
        ''' EmployeePic and CompanyLogo are byte arrays left as Nothing until assigned, so any
        ''' reader of either must handle Nothing.
        ''' </summary>
        Public Property EmployeePic As Byte()
        Public Property LoginName As String = ""
        Public Property LoginPassword As String = ""
        ''' <summary>
        ''' IsRecieveNotification is typed Object, starts as Nothing and can hold a value of any
        ''' type, so readers must convert it before using it as a Boolean.
        ''' </summary>
        Public Property IsRecieveNotification As Object
        Public Property FatherName As String = ""
        Public Property MotherName As String = ""
        Public Property Nomenee1 As String = ""
        Public Property Nomenee2 As String = ""
        Public Property PermanentAddress As String = ""
        Public Property ResidentialAddress As String = ""
        Public Property PlaceOfBirth As String = ""
        Public Property DOB As Date
        Public Property ContactNo As String = ""
        Public Property Email As String = ""
        Public Property Remarks As String = ""
        Public Property BloodGroup As String = ""
        Public Property MaritalStatus As String = ""
        Public Property Nationality As String = ""
        Public Property OverallExperience As String = ""
        Public Property Qualifications As String = ""
        Public Property ReferenceDetail As String = ""
        Public Property EmergencyContact As String = ""
        Public Property PassportNumber As String = ""
        Public Property EmployeeExtensionNo As String = ""
        Public Property EmployeeWorkPlace As String = ""
        ''' <summary>
        ''' The company, department, category and roster names sit beside their ids, and nothing in
        ''' this class keeps a name matched to its id.
        ''' </summary>
        Public Property CompanySName As String = ""
        Public Property CompanyAddress As String = ""
        Public Property CompanyLogo As Byte()
        Public Property DepartmentSName As String = ""
        Public Property CategorySName As String = ""
        Public Property ShiftRosterMasterName As String = ""
        ''' <summary>
        ''' EmployeeDepartmentList is an untyped ArrayList created with each instance, so it starts
        ''' empty rather than Nothing and accepts items of any type, which readers must cast.
        ''' </summary>
        Public Property EmployeeDepartmentList As New ArrayList
    End Class
End Namespace
