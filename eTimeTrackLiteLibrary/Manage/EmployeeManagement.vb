Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Employees: their records, lists, codes in the devices and other details.</summary>
    Public Class EmployeeManagement

        ''' <summary>How many employees and devices are stored, for the licence limits.</summary>
        Public Shared Sub GetEmployeeAndDeviceCount(ByRef EmployeeCount As Integer, ByRef DeviceCount As Integer, ByRef ErrObj As ErrorObj)
            ' Both are plain whole-table counts with no company or visibility filter. If the first
            ' query throws, DeviceCount keeps the caller's value and the message lands in ErrObj.
            Try
                EmployeeCount = CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees"))
                DeviceCount = CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Devices"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employee rows with the names of their company, department and category, as the
        ''' employee grids and filters read them (EmployeeCodeInDevice, EmployeesStatus ...).</summary>
        Private Const EmployeeView As String = "SELECT e.*, e.DeviceCode AS EmployeeCodeInDevice, e.Status AS EmployeesStatus, e.EmployeeExtensionNo AS ExtensionNo, e.EmployeeWorkPlace AS WorkPlace, c.CompanyFName, c.CompanySName, c.Address AS CompanyAddress, c.IsVisible AS CompanyIsVisible, d.DepartmentFName, d.DepartmentSName, t.CategoryFName, t.CategorySName FROM Employees e LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId LEFT JOIN Categories t ON t.CategoryId=e.CategoryId"

        ''' <summary>The employees of the user's companies (invisible companies only with AccessInvisible),
        ''' filtered by the form's DataColumn expression and sorted by employee code.</summary>
        Public Shared Function LoadEmployees(ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, Optional ByVal AscDesc As String = "") As DataTable
            ' Every employee row is read, and the company, visibility and form filters are applied
            ' afterwards by FilterTable. FilterExpression and CompanyIdList therefore use
            ' DataColumn expression syntax and EmployeeView's column names, such as
            ' EmployeesStatus or CompanyIsVisible, not SQL. Exceptions are not caught here; each
            ' caller has its own Try.
            Dim Table As DataTable = DatabaseConnection.GetDataTable(EmployeeView & " ORDER BY e.EmployeeId")
            ' Example: AccessInvisible False, CompanyIdList "1,3" and FilterExpression "" build
            ' "(CompanyIsVisible = 1) and CompanyId in (1,3) and (EmployeeId > 0)". The closing
            ' clause is always added, so the string never ends with a dangling "and".
            Dim Filter As String = If(AccessInvisible, "", "(CompanyIsVisible = 1) and ")
            If Trim(CompanyIdList) <> "" Then Filter &= "CompanyId in (" & CompanyIdList & ") and "
            Filter &= "(" & If(Trim(FilterExpression) = "", "EmployeeId > 0", FilterExpression) & ")"
            ' AscDesc is appended right after EmployeeCode, so it must carry its own leading
            ' space, as in " DESC". A blank AscDesc gives ascending order.
            Return DatabaseConnection.FilterTable(Table, Filter, "EmployeeCode" & If(Trim(AscDesc) = "", " ASC", AscDesc))
        End Function

        Public Shared Sub GetEmployeeDetailsWithFilterExperession(ByRef View As DataView, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal AscDesc As String = "")
            Try
                ' On failure View keeps whatever the caller passed, and the message goes to
                ' ErrObj.
                View = LoadEmployees(CompanyIdList, AccessInvisible, FilterExpression, AscDesc).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The filtered employees (entities, as the report viewers read them); with a table given, their rows too.</summary>
        Public Shared Sub GetEmployeeDetailsInArraylist(ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef EmployeeIdList As ArrayList, ByRef ErrObj As ErrorObj, ByRef EmployeeTable As DataTable)
            Try
                Dim Table As DataTable = LoadEmployees(CompanyIdList, AccessInvisible, FilterExpression)
                ' A Nothing list is created so the ByRef caller gets one back. An existing list is
                ' appended to and not cleared, so repeated calls accumulate employees.
                If EmployeeIdList Is Nothing Then EmployeeIdList = New ArrayList
                For Each Row As DataRow In Table.Rows
                    Dim Employee As New Employee
                    DatabaseConnection.FillEntity(Employee, Row)
                    ' An unset birth date (the Date default) is replaced with the placeholder
                    ' birth date used throughout this class, so report viewers never see
                    ' Date.MinValue.
                    If Employee.DOB = Nothing Then Employee.DOB = New Date(1900, 1, 1)
                    EmployeeIdList.Add(Employee)
                Next
                ' Merge adds the filtered rows to a table the caller supplies. Passing Nothing
                ' skips this step.
                If EmployeeTable IsNot Nothing Then EmployeeTable.Merge(Table)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetEmployeeIdList(ByRef EmployeeIdList As ArrayList, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByVal AscDesc As String)
            Try
                ' Invisible companies are always included (AccessInvisible True), and plain
                ' Integer ids are appended. EmployeeIdList is not created here, so it must already
                ' exist. Any exception is caught and ignored, leaving the list with whatever was
                ' added before the failure.
                For Each Row As DataRow In LoadEmployees(CompanyIdList, True, FilterExpression, AscDesc).Rows
                    EmployeeIdList.Add(CInt(Row("EmployeeId")))
                Next
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>The employees as RecordList items named "code : name".</summary>
        Public Shared Sub GetEmployeeCodeList(ByRef CodeList As ArrayList, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByRef ErrObj As ErrorObj)
            Try
                ' CodeList must already exist. Items follow LoadEmployees' ascending EmployeeCode
                ' order; for example, id 7 with code E007 becomes Id 7, Name "E007 : " followed by
                ' the name.
                For Each Row As DataRow In LoadEmployees(CompanyIdList, AccessInvisible, "").Rows
                    CodeList.Add(New RecordList With {.Id = CInt(Row("EmployeeId")), .Name = Row("EmployeeCode") & " : " & Row("EmployeeName")})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Number of employees per company and designation: CompanyId, Designation, EmployeeCount
        ''' (the designation sheets count each company's designations apart).</summary>
        Public Shared Sub GetEmployeesDesignationGroupwise(ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef Result As DataTable, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = LoadEmployees(CompanyIdList, AccessInvisible, FilterExpression)
                ' Result is replaced by a new table on each call. CompanyId and Designation are
                ' untyped (string) columns; only EmployeeCount is Integer.
                Result = New DataTable
                Result.Columns.Add("CompanyId")
                Result.Columns.Add("Designation")
                Result.Columns.Add("EmployeeCount", GetType(Integer))
                ' Rows are grouped on the text key "CompanyId|Designation", with a null
                ' designation treated as empty. Groups are sorted by that key as text, so company
                ' 10 sorts before company 2. Example: company 2 with two Clerk rows and one null
                ' designation gives keys "2|" (count 1) and "2|Clerk" (count 2), in that order.
                For Each Group In Table.AsEnumerable().GroupBy(Function(r) r("CompanyId").ToString() & "|" & CStr(If(IsDBNull(r("Designation")), "", r("Designation")))).OrderBy(Function(g) g.Key)
                    ' The designation is cut back out of the key after the first bar. A bar inside
                    ' the designation survives as long as the company id text holds none. The
                    ' company id is taken from the group's first row.
                    Result.Rows.Add(Group.First()("CompanyId"), Group.Key.Substring(Group.Key.IndexOf("|") + 1), Group.Count())
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Sub DistinctValues(ByVal Column As String, ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Column is placed into the SQL text, so only the fixed column names passed by the
                ' wrappers below belong here. The <> '' test drops empty strings, and NULLs drop
                ' out too because a comparison with NULL is not true in SQL. Values are appended
                ' in sorted order to List, which must exist and is not cleared.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT DISTINCT " & Column & " FROM Employees WHERE " & Column & " <> '' ORDER BY " & Column).Rows
                    List.Add(CStr(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetDesignationFromEmployee(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            ' Each of these five wrappers passes one fixed Employees column name to
            ' DistinctValues. EmployementType is spelled as the column is.
            DistinctValues("Designation", List, ErrObj)
        End Sub

        Public Shared Sub GetEmployeementTypeFromEmployee(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            DistinctValues("EmployementType", List, ErrObj)
        End Sub

        Public Shared Sub GetLocationFromEmployee(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            DistinctValues("Location", List, ErrObj)
        End Sub

        Public Shared Sub GetGradeFromEmployee(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            DistinctValues("Grade", List, ErrObj)
        End Sub

        Public Shared Sub GetTeamFromEmployee(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            DistinctValues("Team", List, ErrObj)
        End Sub

        ''' <summary>The employee with EmployeeId, with its company, department and category names and company logo.</summary>
        Public Shared Sub GetEmployeeDetailsById(ByRef Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                ' Only Employee.EmployeeId needs to be set beforehand. The same object is then
                ' filled from the single joined row, so the company, department and category names
                ' come with it.
                Dim Table As DataTable = DatabaseConnection.GetDataTable(EmployeeView & " WHERE e.EmployeeId=@p0", Employee.EmployeeId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Employee not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Employee, Table.Rows(0))
                ' A DOR holding the NoResignDate sentinel is turned back into an empty date, the
                ' reverse of what ValueOf does on save, so callers see no resignation date.
                If Employee.DOR = NoResignDate Then Employee.DOR = Nothing
                If Employee.DOB = Nothing Then Employee.DOB = New Date(1900, 1, 1)
                ' The logo is read in a second query rather than through EmployeeView. When no
                ' company row matches, CompanyLogo is left Nothing.
                Dim Logo As Object = DatabaseConnection.ExecuteScalar("SELECT Logo FROM Companies WHERE CompanyId=@p0", Employee.CompanyId)
                Employee.CompanyLogo = If(Logo Is Nothing, Nothing, CType(Logo, Byte()))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employee code must be given and unique; so must the code in device.</summary>
        Private Shared Function ValidateEmployee(ByVal Employee As Employee) As String
            ' Checks run in this order and the first failure's message is returned; "" means
            ' valid. The uniqueness queries exclude the employee's own id, so an update may keep
            ' its codes, while a new employee whose EmployeeId is still 0 is compared against
            ' every stored row.
            If Trim(Employee.EmployeeCode) = "" Then Return "Please enter Employee Code."
            If Trim(Employee.EmployeeName) = "" Then Return "Please enter Employee Name."
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees WHERE EmployeeCode=@p0 AND EmployeeId<>@p1", Employee.EmployeeCode, Employee.EmployeeId)) > 0 Then Return "Employee Code already exists."
            ' Side effect: an empty device code is filled with the employee code before its own
            ' uniqueness check. The change stays on the object, so the insert or update that
            ' follows stores it. Example: code E10 with no device code is saved with DeviceCode
            ' E10, and fails if another employee already uses E10 in the devices.
            If Employee.DeviceCode = "" Then Employee.DeviceCode = Employee.EmployeeCode
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees WHERE DeviceCode=@p0 AND EmployeeId<>@p1", Employee.DeviceCode, Employee.EmployeeId)) > 0 Then Return "Employee Code in Device already exists."
            Return ""
        End Function

        Private Shared ReadOnly RecordColumns() As String = {"EmployeeCode", "EmployeeName", "CompanyId", "DepartmentId", "CategoryId", "Status", "DOJ", "DOC", "DOR", "Designation", "EmployementType", "Location", "Grade", "Team", "ShiftGroupId", "ShiftRosterId", "HolidayGroup", "Gender", "AadhaarNumber", "DeviceCode", "EmployeeRFIDNumber", "DeviceExpiryRule", "DeviceExpirySartDate", "DeviceExpiryEndDate", "LastModifiedBy", "RecordStatus"}
        ''' <summary>
        ''' These are the personal details read by GetEmployeeotherDetailsById and written by
        ''' UpdateEmployeeotherDetailsById. ImportEmployeeOther filters LastModifiedBy out of this
        ''' list before writing.
        ''' </summary>
        Private Shared ReadOnly OtherColumns() As String = {"FatherName", "MotherName", "Nomenee1", "Nomenee2", "PermanentAddress", "ResidentialAddress", "PlaceOfBirth", "DOB", "ContactNo", "Email", "Remarks", "BloodGroup", "MaritalStatus", "Nationality", "OverallExperience", "Qualifications", "ReferenceDetail", "EmergencyContact", "PassportNumber", "LastModifiedBy"}

        ''' <summary>
        ''' Sentinel stored in DOR for employees without a resignation. ValueOf writes it,
        ''' GetEmployeeDetailsById maps it back to an empty date, and the export fills null DOR
        ''' cells with it.
        ''' </summary>
        Private Shared ReadOnly NoResignDate As New Date(3000, 1, 1)

        ''' <summary>
        ''' Reads the property named Column by reflection. A name with no matching property makes
        ''' GetProperty return Nothing, and the GetValue call then throws. Unset dates
        ''' (Date.MinValue) are stored as NULL, except DOR, which gets NoResignDate. Example: an
        ''' unset DOB gives Nothing, and an unset DOR gives the sentinel.
        ''' </summary>
        Private Shared Function ValueOf(ByVal Employee As Employee, ByVal Column As String) As Object
            Dim Value As Object = GetType(Employee).GetProperty(Column).GetValue(Employee, Nothing)
            ' No resign date is stored as the employee import stores it, 3000-01-01.
            If Column = "DOR" AndAlso CDate(Value) = Date.MinValue Then Return NoResignDate
            ' The TypeOf test limits the NULL mapping to Date values; strings and numbers pass
            ' through unchanged.
            If TypeOf Value Is Date AndAlso CDate(Value) = Date.MinValue Then Return Nothing
            Return Value
        End Function

        Private Shared Sub UpdateColumns(ByVal Employee As Employee, ByVal Columns() As String)
            ' Values are collected in the same order as Columns so that each @pN matches its
            ' column. The id is added last and becomes @p followed by Columns.Length.
            Dim Values As List(Of Object) = Columns.Select(Function(c) ValueOf(Employee, c)).ToList()
            Values.Add(Employee.EmployeeId)
            ' Example: Columns {"FatherName", "DOB"} builds "UPDATE Employees SET
            ' FatherName=@p0,DOB=@p1 WHERE EmployeeId=@p2", with the values {father's name, DOB or
            ' Nothing, id}.
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET " & String.Join(",", Columns.Select(Function(c, i) c & "=@p" & i)) & " WHERE EmployeeId=@p" & Columns.Length, Values.ToArray())
        End Sub

        Public Shared Sub AddEmployee(ByRef Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                ' Validation may fill in DeviceCode. Any validation message ends the call before
                ' the database is touched.
                ErrObj.Message = ValidateEmployee(Employee)
                If ErrObj.Message <> "" Then Exit Sub
                ' A ByRef parameter cannot be used inside a lambda, so the lambda below reads this
                ' local copy of the reference. Both names point to the same object.
                Dim Record As Employee = Employee
                ' The value Insert returns is written back as the caller's EmployeeId.
                ' getEmployeeIdbyDeviceCode and ImportEmployee read the new id from there.
                Employee.EmployeeId = DatabaseConnection.Insert("INSERT INTO Employees (" & String.Join(",", RecordColumns) & ") VALUES (" & String.Join(",", RecordColumns.Select(Function(c, i) "@p" & i)) & ")", RecordColumns.Select(Function(c) ValueOf(Record, c)).ToArray())
                ' The picture is not in RecordColumns. It is written by a second statement under
                ' the new id, and only when one is set.
                If Employee.EmployeePic IsNot Nothing Then DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET EmployeePic=@p0 WHERE EmployeeId=@p1", Employee.EmployeePic, Employee.EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateEmployeeById(ByVal Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                ErrObj.Message = ValidateEmployee(Employee)
                If ErrObj.Message <> "" Then Exit Sub
                ' Every RecordColumns field is overwritten from the object, so unset properties
                ' are stored as their empty values (NULL dates, NoResignDate for DOR) rather than
                ' left as they were.
                UpdateColumns(Employee, RecordColumns)
                ' A Nothing picture leaves the stored picture as it is.
                If Employee.EmployeePic IsNot Nothing Then DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET EmployeePic=@p0 WHERE EmployeeId=@p1", Employee.EmployeePic, Employee.EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes the employee with its login departments and department headships.</summary>
        Public Shared Sub DeleteEmployeeById(ByVal EmployeeId As Integer, ByVal LastModifiedBy As String, ByRef ErrObj As ErrorObj)
            Try
                ' The employee row is removed first, then its EmployeeDepartments and
                ' DepartmentHeads rows. These are three separate statements, so an exception after
                ' the first leaves the later rows in place, with the message in ErrObj.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Employees WHERE EmployeeId=@p0", EmployeeId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeDepartments WHERE EmployeeId=@p0", EmployeeId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM DepartmentHeads WHERE EmployeeId=@p0", EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetEmployeeotherDetailsById(ByRef Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                ' Only EmployeeId and the OtherColumns are selected, so the row carries no record
                ' fields for FillEntity to set.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT EmployeeId, " & String.Join(",", OtherColumns) & " FROM Employees WHERE EmployeeId=@p0", Employee.EmployeeId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Employee not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Employee, Table.Rows(0))
                ' No date of birth is read as the employee import stores it, 1900-01-01.
                If Employee.DOB = Nothing Then Employee.DOB = New Date(1900, 1, 1)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateEmployeeotherDetailsById(ByVal Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                ' Every OtherColumns field, LastModifiedBy included, is written with no
                ' validation. Unset dates such as DOB become NULL through ValueOf.
                UpdateColumns(Employee, OtherColumns)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employee's login name, notification flag and the departments its login may see.</summary>
        Public Shared Sub GetEmployeeDepartmentsList(ByRef Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT LoginName, IsRecieveNotification FROM Employees WHERE EmployeeId=@p0", Employee.EmployeeId)
                ' A missing employee leaves LoginName and the flag untouched. The department list
                ' below is still reset and stays empty.
                If Table.Rows.Count > 0 Then
                    ' A null login name becomes "" so callers can compare it with "". A null flag
                    ' stays Nothing; the property is nullable, as the If(..., 0) on save requires.
                    Employee.LoginName = If(IsDBNull(Table.Rows(0)(0)), "", CStr(Table.Rows(0)(0)))
                    Employee.IsRecieveNotification = If(IsDBNull(Table.Rows(0)(1)), Nothing, CInt(Table.Rows(0)(1)))
                End If
                ' A new list replaces any previous one. Department ids are then added as Integers
                ' in ascending order.
                Employee.EmployeeDepartmentList = New ArrayList
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT DepartmentId FROM EmployeeDepartments WHERE EmployeeId=@p0 ORDER BY DepartmentId", Employee.EmployeeId).Rows
                    Employee.EmployeeDepartmentList.Add(CInt(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Saves the login name (unique), the password when one is given, the notification
        ''' flag and the login's departments.</summary>
        Public Shared Sub UpdateEmployeeLoginDetailsByEmployeeId(ByVal Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                ' Uniqueness is checked only for a non-empty login name, so several employees may
                ' share an empty one.
                If Employee.LoginName <> "" AndAlso CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees WHERE LoginName=@p0 AND EmployeeId<>@p1", Employee.LoginName, Employee.EmployeeId)) > 0 Then
                    ErrObj.Message = "Login name already exists."
                    Exit Sub
                End If
                ' A null notification flag is saved as 0.
                DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET LoginName=@p0, IsRecieveNotification=@p1, LastModifiedBy=@p2 WHERE EmployeeId=@p3", Employee.LoginName, If(Employee.IsRecieveNotification, 0), Employee.LastModifiedBy, Employee.EmployeeId)
                ' An empty password keeps the stored one, so a save without a password changes
                ' only the other login settings.
                If Employee.LoginPassword <> "" Then DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET LoginPassword=@p0 WHERE EmployeeId=@p1", Employee.LoginPassword, Employee.EmployeeId)
                ' Departments are replaced wholesale: all of the employee's rows are deleted, then
                ' each id in EmployeeDepartmentList is inserted. An empty list leaves the login
                ' with no departments.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeDepartments WHERE EmployeeId=@p0", Employee.EmployeeId)
                For Each DepartmentId As Object In Employee.EmployeeDepartmentList
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeDepartments (EmployeeId, DepartmentId) VALUES (@p0,@p1)", Employee.EmployeeId, CInt(DepartmentId))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' These are the field names UpdateMultipleEmployee accepts; FieldName goes into the SQL
        ''' text only after it matches one of them. ExtensionNo and WorkPlace are the EmployeeView
        ''' aliases of EmployeeExtensionNo and EmployeeWorkPlace.
        ''' </summary>
        Private Shared ReadOnly MultipleUpdateColumns() As String = {"DepartmentId", "CompanyId", "HolidayGroup", "ShiftGroupId", "CategoryId", "Status", "Designation", "Location", "Grade", "Team", "EmployementType", "ContactNo", "ExtensionNo", "WorkPlace"}

        ''' <summary>Sets one field (named as in MultipleUpdateColumns) of the listed employees.</summary>
        Public Shared Sub UpdateMultipleEmployee(ByVal EmployeeList As ArrayList, ByVal FieldName As String, ByVal Value As String, ByVal UserName As String, ByRef ErrObj As ErrorObj)
            Try
                ' Contains here is the LINQ extension on the array: an exact, case-sensitive
                ' match.
                If Not MultipleUpdateColumns.Contains(FieldName) Then
                    ErrObj.Message = "Unknown employee field " & FieldName & "."
                    Exit Sub
                End If
                ' eVisitorTrack's screen names the extension and workplace as its grid shows them.
                If FieldName = "ExtensionNo" OrElse FieldName = "WorkPlace" Then FieldName = "Employee" & FieldName
                For Each EmployeeId As Object In EmployeeList
                    ' Value goes in as a string for every field, ids such as DepartmentId
                    ' included, leaving conversion to the database. Each employee is a separate
                    ' UPDATE, so an exception stops the loop with the earlier employees already
                    ' changed.
                    DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET " & FieldName & "=@p0, LastModifiedBy=@p1 WHERE EmployeeId=@p2", Value, UserName, CInt(EmployeeId))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The id of the employee with the employee's EmployeeCode, 0 when none.</summary>
        Public Shared Sub getEmployeeIdbyEmployeeCode(ByRef Employee As Employee, ByRef ErrObj As ErrorObj)
            Try
                ' When no row matches, Nothing is returned here and turned into 0, which
                ' ImportEmployee reads as "not stored yet". On an exception, EmployeeId keeps its
                ' previous value.
                Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE EmployeeCode=@p0", Employee.EmployeeCode)
                Employee.EmployeeId = If(Value Is Nothing, 0, CInt(Value))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Function getEmployeeEmailbyEmployeeCode(ByVal EmployeeCode As String, ByRef ErrObj As ErrorObj) As String
            Try
                ' When no employee matches, "" is returned. On an exception, "" is also returned,
                ' with the message in ErrObj.
                Return CStr(If(DatabaseConnection.ExecuteScalar("SELECT Email FROM Employees WHERE EmployeeCode=@p0", EmployeeCode), ""))
            Catch ex As Exception
                ErrObj.Message = ex.Message
                Return ""
            End Try
        End Function

        ''' <summary>The employee whose code in the devices is DeviceCode. A user a device knows and the
        ''' database does not is added as a new employee (code and code in device = DeviceCode, the name
        ''' the device holds, the default company and category, DepartmentId or the default department).
        ''' The id is returned in EmployeeId and in ReturnEmployeeId.</summary>
        Public Shared Sub getEmployeeIdbyDeviceCode(ByVal DeviceCode As String, ByVal UserId As Integer, ByRef EmployeeId As Integer, ByRef ErrObj As ErrorObj, ByRef Privilege As Integer, ByRef Name As String, ByRef ReturnEmployeeId As Integer, Optional ByRef DepartmentId As Integer = 0)
            Try
                Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE DeviceCode=@p0", DeviceCode)
                ' For an unknown device code, a new employee is built from the device's data plus
                ' fixed defaults (company and category 1, department 1 unless DepartmentId is
                ' positive, status Working, joining and confirmation dates today, holiday group
                ' -1). It is saved through AddEmployee, so it passes ValidateEmployee. A blank
                ' device name falls back to the device code.
                If Value Is Nothing Then
                    Dim NewEmployee As New Employee With {.EmployeeCode = DeviceCode, .DeviceCode = DeviceCode, .EmployeeName = If(Trim(Name) = "", DeviceCode, Trim(Name)), .CompanyId = 1, .DepartmentId = If(DepartmentId > 0, DepartmentId, 1), .CategoryId = 1, .Status = "Working", .DOJ = Date.Today, .DOC = Date.Today, .EmployementType = "Permanent", .HolidayGroup = -1, .Gender = "Male", .DeviceExpirySartDate = "2000-01-01", .DeviceExpiryEndDate = "2025-01-01"}
                    AddEmployee(NewEmployee, ErrObj)
                    ' AddEmployee catches its own errors. If validation or the insert fails,
                    ' NewEmployee.EmployeeId stays 0, 0 is returned, and the reason is in ErrObj.
                    Value = NewEmployee.EmployeeId
                End If
                ' Both outputs receive the same id.
                EmployeeId = CInt(Value)
                ReturnEmployeeId = EmployeeId
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employee whose code in the devices is DeviceCode, for logs received from the
        ''' web; an unknown code is reported in ErrorMsg and asks for the warning sound.</summary>
        Public Shared Sub GetEmployeeIdbyDeviceCodeForWeb(ByVal DeviceCode As String, ByVal UserId As Integer, ByRef EmployeeId As Integer, ByRef ErrObj As ErrorObj, ByRef ErrorMsg As String, ByRef IsPlaySound As Integer)
            Try
                ' This method never adds an employee. An unknown code gives EmployeeId 0, a
                ' message and IsPlaySound 1; a known code leaves ErrorMsg and IsPlaySound as the
                ' caller set them.
                Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE DeviceCode=@p0", DeviceCode)
                EmployeeId = If(Value Is Nothing, 0, CInt(Value))
                If Value Is Nothing Then
                    ErrorMsg = "Employee with code " & DeviceCode & " is not registered."
                    IsPlaySound = 1
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employees of the user's companies for the export file, with the export's column names.</summary>
        Public Shared Sub GetEmployeeDetailsForExport(ByRef Data As DataSet, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = LoadEmployees(CompanyIdList, AccessInvisible, "")
                ' ToTable takes exactly these columns in this order, which sets the export layout.
                ' Distinct is False, so every employee row is kept. EmployeeCodeInDevice and
                ' EmployeesStatus exist only as EmployeeView aliases, so those aliases must stay
                ' in that query.
                Dim Export As DataTable = Table.DefaultView.ToTable("Employees", False, "EmployeeId", "EmployeeCode", "EmployeeName", "EmployeeCodeInDevice", "CompanySName", "DepartmentSName", "Location", "Designation", "Grade", "Team", "CategorySName", "EmployementType", "Gender", "DOJ", "DOC", "EmployeeRFIDNumber", "EmployeesStatus", "DOR", "DeviceExpiryRule", "DeviceExpirySartDate", "DeviceExpiryEndDate")
                ' Only the export column is renamed; the source column keeps its spelling.
                Export.Columns("DeviceExpirySartDate").ColumnName = "DeviceExpiryStartDate"
                ' ShiftRoaster is added as an empty column so the file still has it.
                Export.Columns.Add("ShiftRoaster")
                For Each Row As DataRow In Export.Rows
                    ' Null dates are filled so every date cell has a value. A missing DOR gets
                    ' NoResignDate, as ValueOf stores it; missing joining or confirmation dates
                    ' get the same placeholder as birth dates.
                    If IsDBNull(Row("DOR")) Then Row("DOR") = NoResignDate
                    If IsDBNull(Row("DOJ")) Then Row("DOJ") = New Date(1900, 1, 1)
                    If IsDBNull(Row("DOC")) Then Row("DOC") = New Date(1900, 1, 1)
                Next
                ' The table is named Employees. Adding it to a DataSet that already holds a table
                ' of that name throws, so this export and the one below need separate DataSets.
                Data.Tables.Add(Export)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The other details of the user's employees for the export file.</summary>
        Public Shared Sub GetEmployeeDetailsForExportOther(ByRef Data As DataSet, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByRef ErrObj As ErrorObj)
            Try
                ' Same filtered employees as the main export, but with personal details and
                ' LoginName.
                Dim Export As DataTable = LoadEmployees(CompanyIdList, AccessInvisible, "").DefaultView.ToTable("Employees", False, "EmployeeId", "EmployeeCode", "FatherName", "MotherName", "ContactNo", "Email", "DOB", "PlaceOfBirth", "Nomenee1", "Nomenee2", "ResidentialAddress", "PermanentAddress", "BloodGroup", "Remarks", "LoginName")
                ' Email is renamed eMail for the file.
                Export.Columns("Email").ColumnName = "eMail"
                For Each Row As DataRow In Export.Rows
                    ' A null DOB gets the placeholder birth date, matching what
                    ' GetEmployeeotherDetailsById shows.
                    If IsDBNull(Row("DOB")) Then Row("DOB") = New Date(1900, 1, 1)
                Next
                Data.Tables.Add(Export)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The id of the company, department or category with this short (or full) name; a
        ''' missing one is added unless MustExist, which reports it instead.</summary>
        Private Shared Function FindOrAdd(ByVal Table As String, ByVal Prefix As String, ByVal Name As String, ByVal MustExist As Boolean, ByRef Message As String) As Integer
            ' Prefix builds the id and name column names; for example, table Departments with
            ' prefix Department gives DepartmentId, DepartmentSName and DepartmentFName. A name
            ' matching either the short or the full name picks the lowest id. LIMIT 1 needs a
            ' database whose SQL accepts it.
            Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT " & Prefix & "Id FROM " & Table & " WHERE " & Prefix & "SName=@p0 OR " & Prefix & "FName=@p0 ORDER BY " & Prefix & "Id LIMIT 1", Name)
            If Value IsNot Nothing Then Return CInt(Value)
            ' With MustExist, the failure is reported through Message and 0 is returned. Callers
            ' check Message, not the 0.
            If MustExist Then
                Message = Prefix & " " & Name & " does not exist."
                Return 0
            End If
            ' The new row gets the same text as both full and short name, and the id Insert
            ' returns is used.
            Return DatabaseConnection.Insert("INSERT INTO " & Table & " (" & Prefix & "FName, " & Prefix & "SName) VALUES (@p0,@p0)", Name)
        End Function

        ''' <summary>Imports one employee of the import file: its company, department and category are
        ''' found by name (added when missing, unless ValidateCompanyDepartment asks that company and
        ''' department exist); an employee whose code exists is updated, else added. With AddOnly an
        ''' existing code is reported instead. Returns "" or the error.</summary>
        Public Shared Function ImportEmployee(ByVal Employee As Employee, ByVal UserId As Integer, ByVal ValidateCompanyDepartment As Boolean, Optional ByVal AddOnly As Boolean = False) As String
            Try
                Dim Message As String = ""
                ' Each later lookup runs only while Message is still empty, so the first failure
                ' stops the rest. Category is never required to exist, even when
                ' ValidateCompanyDepartment is True.
                Employee.CompanyId = FindOrAdd("Companies", "Company", Employee.CompanySName, ValidateCompanyDepartment, Message)
                If Message = "" Then Employee.DepartmentId = FindOrAdd("Departments", "Department", Employee.DepartmentSName, ValidateCompanyDepartment, Message)
                If Message = "" Then Employee.CategoryId = FindOrAdd("Categories", "Category", Employee.CategorySName, False, Message)
                If Message <> "" Then Return Message
                ' Links the employee's company to the importing user when no UserCompanies row
                ' exists yet, so a company just added by FindOrAdd is linked too.
                If DatabaseConnection.ExecuteScalar("SELECT 1 FROM UserCompanies WHERE UserId=@p0 AND CompanyId=@p1", UserId, Employee.CompanyId) Is Nothing Then DatabaseConnection.ExecuteNonQuery("INSERT INTO UserCompanies (UserId, CompanyId) VALUES (@p0,@p1)", UserId, Employee.CompanyId)
                ' An empty status defaults to Working, as for employees created from device data.
                If Employee.Status = "" Then Employee.Status = "Working"
                Dim ErrObj As New ErrorObj
                ' The lookup runs on a separate Employee holding only the code; an EmployeeId of 0
                ' afterwards means the code is new.
                Dim Existing As New Employee With {.EmployeeCode = Employee.EmployeeCode}
                getEmployeeIdbyEmployeeCode(Existing, ErrObj)
                ' AddOnly rejects an existing code before the employee row is written. Companies,
                ' departments, categories and the user link above have already been added by then.
                If Existing.EmployeeId <> 0 AndAlso AddOnly Then Return "Employee Code already exists."
                Employee.EmployeeId = Existing.EmployeeId
                ' Both add and update validate first. Their message, or "" on success, is
                ' returned. An update overwrites all RecordColumns of the stored employee with the
                ' imported values.
                If Employee.EmployeeId = 0 Then AddEmployee(Employee, ErrObj) Else UpdateEmployeeById(Employee, ErrObj)
                Return ErrObj.Message
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        ''' <summary>Imports the other details (and login) of an existing employee found by code.</summary>
        Public Shared Function ImportEmployeeOther(ByVal Employee As Employee, ByVal UserId As Integer) As String
            Try
                Dim ErrObj As New ErrorObj
                ' The lookup writes the id straight into the imported Employee. An id of 0 means
                ' the code is not stored, and nothing is written.
                getEmployeeIdbyEmployeeCode(Employee, ErrObj)
                If ErrObj.Message <> "" Then Return ErrObj.Message
                If Employee.EmployeeId = 0 Then Return "Employee Code " & Employee.EmployeeCode & " does not exist."
                ' LastModifiedBy is taken out of the column list, so the import leaves the stored
                ' value. The other personal fields are overwritten, empty ones included.
                UpdateColumns(Employee, OtherColumns.Where(Function(c) c <> "LastModifiedBy").ToArray())
                ' LoginName is always written, even when empty. An empty password keeps the stored
                ' one, as in UpdateEmployeeLoginDetailsByEmployeeId.
                DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET LoginName=@p0 WHERE EmployeeId=@p1", Employee.LoginName, Employee.EmployeeId)
                If Employee.LoginPassword <> "" Then DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET LoginPassword=@p0 WHERE EmployeeId=@p1", Employee.LoginPassword, Employee.EmployeeId)
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        ''' <summary>The employee code of the employee enrolled in the devices under a device code; "" when none is.</summary>
        Public Shared Sub GetEmployeeCodeByEmployeeDeviceCode(ByVal DeviceCode As String, ByRef EmployeeCode As String, ByRef ErrObj As ErrorObj)
            Try
                ' On an exception, EmployeeCode keeps its previous value.
                EmployeeCode = CStr(If(DatabaseConnection.ExecuteScalar("SELECT EmployeeCode FROM Employees WHERE DeviceCode=@p0", DeviceCode), ""))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub


        ' == Payroll: pay details and bank names

        ''' <summary>The employees with their pay details (empty where none are stored yet).</summary>
        Public Shared Sub GetEmployeePayDetailsListwithFilterExpression(ByRef List As DataView, ByVal FilterExpression As String, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                ' The LEFT JOIN keeps employees with no EmployeePayDetails row, whose pay columns
                ' are then null. FilterExpression and CompanyIdList are applied by
                ' SalaryStructureManagement.FilterRows.
                List = New DataView(SalaryStructureManagement.FilterRows("SELECT e.*, c.CompanySName, c.CompanyFName, d.DepartmentSName, p.EmployeePayDetailId, p.PaymentType, p.BankName, p.BankAccountNumber, p.ISCECode, p.PANCardNumber, p.PFNumber, p.PFScheme, p.ESICNumber FROM Employees e LEFT JOIN EmployeePayDetails p ON p.EmployeeId = e.EmployeeId LEFT JOIN Companies c ON c.CompanyId = e.CompanyId LEFT JOIN Departments d ON d.DepartmentId = e.DepartmentId", FilterExpression, CompanyIdList))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Fills the pay details of PayDetails.EmployeeId; none stored leaves EmployeePayDetailId 0.</summary>
        Public Shared Sub GetEmployeePayDetailsByEmployeeId(ByRef PayDetails As Data.Master.EmployeePayDetails, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM EmployeePayDetails WHERE EmployeeId=@p0", PayDetails.EmployeeId)
                ' PayDetails is filled in place only when a row exists. Otherwise its fields stay
                ' exactly as the caller set them.
                If Table.Rows.Count > 0 Then DatabaseConnection.FillEntity(PayDetails, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddEmployeePayDetails(ByRef PayDetails As Data.Master.EmployeePayDetails, ByRef ErrObj As ErrorObj)
            Try
                ' InsertEntity receives EmployeePayDetailId as the key column name. This suits an
                ' employee for whom GetEmployeePayDetailsByEmployeeId found no row.
                DatabaseConnection.InsertEntity("EmployeePayDetails", PayDetails, "EmployeePayDetailId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateEmployeePayDetailsByEmployeeId(ByRef PayDetails As Data.Master.EmployeePayDetails, ByRef ErrObj As ErrorObj)
            Try
                ' The update is keyed by EmployeeId rather than EmployeePayDetailId, so it changes
                ' the employee's existing pay rows and does nothing when there are none.
                DatabaseConnection.ExecuteNonQuery("UPDATE EmployeePayDetails SET PaymentType=@p0, BankName=@p1, BankAccountNumber=@p2, ISCECode=@p3, PANCardNumber=@p4, PFNumber=@p5, PFScheme=@p6, ESICNumber=@p7 WHERE EmployeeId=@p8", PayDetails.PaymentType, PayDetails.BankName, PayDetails.BankAccountNumber, PayDetails.ISCECode, PayDetails.PANCardNumber, PayDetails.PFNumber, PayDetails.PFScheme, PayDetails.ESICNumber, PayDetails.EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The bank names already used in pay details, for the drop-down.</summary>
        Public Shared Sub GetBankNameList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            ' Passes the bank-name query to AddDistinct, which fills List and reports errors
            ' through ErrObj.
            SalaryStructureManagement.AddDistinct(List, "SELECT BankName FROM EmployeePayDetails", ErrObj)
        End Sub

        ' == Biometric lists, the employee's shifts, entry approval

        ''' <summary>The filtered employees with their device password, group and privilege (C7), and the
        ''' number of fingerprints, faces, palms and AI faces stored in EmployeesBio. With OnlyWithBio,
        ''' only employees holding the BioType asked for ("All", "Finger", "Face_Desktop", "Palm",
        ''' "AIFace", "Card", "Password").</summary>
        Public Shared Sub GetEmployeeBioDetailsWithFilterExperession(ByRef View As DataView, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal OnlyWithBio As Boolean, ByVal BioType As String, Optional ByVal AscDesc As String = "")
            Try
                ' Starts from LoadEmployees, so company visibility, FilterExpression and the sort
                ' apply before the biometric test.
                Dim Table As DataTable = LoadEmployees(CompanyIdList, AccessInvisible, FilterExpression, AscDesc)
                ' One grouped query counts each employee's templates per BioType; the rows below
                ' look their counts up here instead of running one query per employee.
                Dim Counts As DataTable = DatabaseConnection.GetDataTable("SELECT EmployeeId, BioType, COUNT(*) AS N FROM EmployeesBio GROUP BY EmployeeId, BioType")
                Table.Columns.Add("DevicePassword", GetType(String))
                Table.Columns.Add("C7", GetType(String))
                ' Each pair is an output column and the BioType value stored in EmployeesBio. Both
                ' loops index the pairs by c, from 0 to 3.
                Dim CountColumns(,) As String = {{"FPCount", "Fingerprint"}, {"FaceCount", "Face"}, {"PalmCount", "Palm"}, {"AIFaceCount", "AIFace"}}
                For c As Integer = 0 To 3
                    Table.Columns.Add(CountColumns(c, 0), GetType(Integer))
                Next
                ' Clone copies the columns, including the five added above, but no rows, so kept
                ' rows can be imported unchanged.
                Dim Kept As DataTable = Table.Clone()
                For Each Row As DataRow In Table.Rows
                    For Each Name As String In {"EmployeeDevicePassword", "EmployeeDeviceGroup", "EmployeeRFIDNumber", "EmployeeCodeInDevice"}
                        ' Convert.ToString turns DBNull into "", so the CStr comparisons below
                        ' never meet DBNull.
                        Row(Name) = Convert.ToString(Row(Name))
                    Next
                    Row("DevicePassword") = Row("EmployeeDevicePassword")
                    Row("C7") = Convert.ToString(Row("DevicePrivilege"))
                    Dim Total As Integer = 0
                    For c As Integer = 0 To 3
                        ' Example: employee 12 with counts (12, 'Fingerprint', 3) and (12, 'Face',
                        ' 1) gets FPCount 3, FaceCount 1, PalmCount 0, AIFaceCount 0 and Total 4.
                        Dim Found() As DataRow = Counts.Select("EmployeeId=" & CInt(Row("EmployeeId")) & " and BioType='" & CountColumns(c, 1) & "'")
                        Row(CountColumns(c, 0)) = If(Found.Length > 0, CInt(Found(0)("N")), 0)
                        Total += CInt(Row(CountColumns(c, 0)))
                    Next
                    ' A card or password of "0" counts as none, the same as an empty one.
                    Dim HasCard As Boolean = CStr(Row("EmployeeRFIDNumber")) <> "" AndAlso CStr(Row("EmployeeRFIDNumber")) <> "0"
                    Dim HasPassword As Boolean = CStr(Row("EmployeeDevicePassword")) <> "" AndAlso CStr(Row("EmployeeDevicePassword")) <> "0"
                    Dim Has As Boolean
                    ' "Face" is accepted as well as "Face_Desktop". Case Else covers "All" and any
                    ' other value: any template, card or password qualifies.
                    Select Case BioType
                        Case "Finger" : Has = CInt(Row("FPCount")) > 0
                        Case "Face_Desktop", "Face" : Has = CInt(Row("FaceCount")) > 0
                        Case "Palm" : Has = CInt(Row("PalmCount")) > 0
                        Case "AIFace" : Has = CInt(Row("AIFaceCount")) > 0
                        Case "Card" : Has = HasCard
                        Case "Password" : Has = HasPassword
                        Case Else : Has = Total > 0 OrElse HasCard OrElse HasPassword
                    End Select
                    ' Without OnlyWithBio, every filtered employee is kept with its counts filled
                    ' in.
                    If Not OnlyWithBio OrElse Has Then Kept.ImportRow(Row)
                Next
                ' The view is built on Kept, whose rows keep the order LoadEmployees gave.
                View = Kept.DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The stored biometrics (BioId is the finger or face number, as the terminals take it),
        ''' filtered by the forms' expression (EmployeeId in (...), BioType, BioVersion).</summary>
        Public Shared Sub GetEmployeeBioWithFilterExperession(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' All templates are read, ordered by employee then FingerIndex, and filtered in
                ' memory. FingerIndex is exposed as BioId, and Bio is repeated as FaceBio1, with
                ' FaceBio2 empty.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT EmployeeId, EmployeeCodeInDevice, Bio, Bio AS FaceBio1, '' AS FaceBio2, BioType, BioVersion, FingerIndex AS BioId, CompanyId FROM EmployeesBio ORDER BY EmployeeId, FingerIndex")
                View = DatabaseConnection.FilterTable(Table, FilterExpression).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>As GetEmployeeBioWithFilterExperession, for the employees whose ids are listed.</summary>
        Public Shared Sub GetEmployeeBioWithFilterExperessionForOracle(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal EmployeeIdList As ArrayList)
            ' The list starts with 0 so the in (...) clause is never empty; an empty
            ' EmployeeIdList gives "EmployeeId in (0)". Example: ids 4 and 9 with filter
            ' "BioType='Face'" give "EmployeeId in (0,4,9) and (BioType='Face')". There is no Try
            ' here, so a non-integer id throws to the caller.
            Dim Ids As New List(Of String) From {"0"}
            For Each Id As Object In EmployeeIdList
                Ids.Add(CInt(Id).ToString())
            Next
            GetEmployeeBioWithFilterExperession(View, "EmployeeId in (" & String.Join(",", Ids) & ") and (" & If(Trim(FilterExpression) = "", "EmployeeId > 0", FilterExpression) & ")", ErrObj)
        End Sub

        ''' <summary>The shifts that apply to an employee between two dates: tables EmployeeShift (the
        ''' employee's own), Departmentshift (those of the company and department) and ShiftCalendershift
        ''' (the days of the shift calendars), each with ShiftSName.</summary>
        Public Shared Sub GetEmployeeShifts(ByVal Data As DataSet, ByVal FromDate As String, ByVal ToDate As String, ByVal EmployeeId As Integer, ByVal DepartmentId As Integer, ByVal CompanyId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Each query uses @p0 as FromDate and @p1 as ToDate; a range row is kept when it
                ' starts by ToDate and ends on or after FromDate. @p2 is the employee id in the
                ' first query and the department id in the second. The third uses neither @p2 nor
                ' @p3.
                Dim Queries(,) As String = {{"EmployeeShift", "SELECT s.*, h.ShiftShortName AS ShiftSName FROM EmployeeShifts s LEFT JOIN Shifts h ON h.ShiftId=s.ShiftId WHERE s.FromDate<=@p1 AND s.ToDate>=@p0 AND s.EmployeeId=@p2 ORDER BY s.FromDate"},
                                            {"Departmentshift", "SELECT s.*, h.ShiftShortName AS ShiftSName FROM CompanyDepartmentShifts s LEFT JOIN Shifts h ON h.ShiftId=s.ShiftId WHERE s.FromDate<=@p1 AND s.ToDate>=@p0 AND s.DepartmentId=@p2 AND s.CompanyId=@p3 ORDER BY s.FromDate"},
                                            {"ShiftCalendershift", "SELECT c.*, h.ShiftShortName AS ShiftSName FROM ShiftCalendarShifts c LEFT JOIN Shifts h ON h.ShiftId=c.ShiftId WHERE c.ShiftDate>=@p0 AND c.ShiftDate<=@p1 ORDER BY c.ShiftDate"}}
                For i As Integer = 0 To 2
                    ' All four values go to every query. FromDate and ToDate must be text CDate
                    ' can parse.
                    Dim Table As DataTable = DatabaseConnection.GetDataTable(Queries(i, 1), CDate(FromDate), CDate(ToDate), If(i = 0, EmployeeId, DepartmentId), CompanyId)
                    Table.TableName = Queries(i, 0)
                    ' An existing table of the same name is replaced, so the method can be called
                    ' again on the same DataSet.
                    If Data.Tables.Contains(Table.TableName) Then Data.Tables.Remove(Table.TableName)
                    Data.Tables.Add(Table)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Sets the approval, remarks and approver of the listed leave ("Leave"), special ("OD")
        ''' or hand-entered punch ("ManualLog", each with its table; ManualEntries keep only the
        ''' approval) entries. Downloaded device logs need no approval and are left as they are.</summary>
        Public Shared Sub UpdateMultipleEmployeeEntries(ByVal EntryIdList As ArrayList, ByVal IsApproved As Integer, ByVal Remarks As String, ByVal UpdateName As String, ByVal ApprovedBy As String, ByVal Login As String, ByVal TableNameList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' EntryIdList drives the loop. TableNameList is read at the same index, and only
                ' for ManualLog, where a missing or different name skips the entry. Any other
                ' UpdateName changes nothing.
                For i As Integer = 0 To EntryIdList.Count - 1
                    Dim Id As Integer = CInt(EntryIdList(i))
                    Select Case UpdateName
                        Case "Leave"
                            ' Leave and OD entries both record the approval, remarks, approver,
                            ' login and the current time.
                            DatabaseConnection.ExecuteNonQuery("UPDATE LeaveEntries SET IsApproved=@p0, Remarks=@p1, ApprovedBy=@p2, LastModifiedBy=@p3, LastModifiedDate=@p4 WHERE LeaveEntryId=@p5", IsApproved, Remarks, ApprovedBy, Login, Now, Id)
                        Case "OD"
                            DatabaseConnection.ExecuteNonQuery("UPDATE SpecialEntries SET IsApproved=@p0, Remarks=@p1, ApprovedBy=@p2, LastModifiedBy=@p3, LastModifiedDate=@p4 WHERE SpecialEntryId=@p5", IsApproved, Remarks, ApprovedBy, Login, Now, Id)
                        Case "ManualLog"
                            If i < TableNameList.Count AndAlso CStr(TableNameList(i)) = "ManualEntries" Then
                                DatabaseConnection.ExecuteNonQuery("UPDATE ManualEntries SET IsApproved=@p0, LastModifiedDate=@p1 WHERE ManualEntryId=@p2", IsApproved, Now, Id)
                            End If
                    End Select
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
