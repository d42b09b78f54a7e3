Imports System.IO

Namespace Utilities
    ''' <summary>Writing the employee export files: comma-separated rows in the column order the import reads.</summary>
    Public Class ExportImport

        ''' <summary>Writes one line to the file: Mode "New" starts the file, otherwise the line is appended.</summary>
        Public Shared Sub ExportToExcel(ByVal Row As String, ByVal FileName As String, ByVal Mode As String)
            If Mode = "New" Then
                File.WriteAllText(FileName, Row & Environment.NewLine)
            Else
                File.AppendAllText(FileName, Row & Environment.NewLine)
            End If
        End Sub

        Private Shared Function FormatRow(ByVal Table As DataTable, ByVal Index As Integer, ByVal DateFormat As String, ByVal Columns() As String) As String
            Dim Row As DataRow = Table.Rows(Index)
            Return String.Join(",", Columns.Select(Function(c)
                                                       Dim Value As Object = Row(c)
                                                       If IsDBNull(Value) Then Return ""
                                                       If TypeOf Value Is Date Then Return CDate(Value).ToString(DateFormat)
                                                       Return CStr(Value).Replace(",", " ").Replace(vbCr, " ").Replace(vbLf, " ")
                                                   End Function))
        End Function

        ''' <summary>One employee as the EmployeeList file holds it (EmployeeCode, EmployeeName, DeviceCode,
        ''' Company, Department, Location, Designation, Grade, Team, Category, EmploymentType, Gender, DOJ,
        ''' DOC, CardNumber, ShiftRoaster, Status, DOR).</summary>
        Public Shared Function FormatEmployeeRecordDeskTop(ByVal Table As DataTable, ByVal Index As Integer, ByVal DateFormat As String) As String
            Return FormatRow(Table, Index, DateFormat, {"EmployeeCode", "EmployeeName", "EmployeeCodeInDevice", "CompanySName", "DepartmentSName", "Location", "Designation", "Grade", "Team", "CategorySName", "EmployementType", "Gender", "DOJ", "DOC", "EmployeeRFIDNumber", "ShiftRoaster", "EmployeesStatus", "DOR"})
        End Function

        ''' <summary>One employee as the Employeelistotherdetails file holds it.</summary>
        Public Shared Function FormatEmployeeRecordOther(ByVal Table As DataTable, ByVal Index As Integer, ByVal DateFormat As String) As String
            Return FormatRow(Table, Index, DateFormat, {"EmployeeCode", "FatherName", "MotherName", "ContactNo", "eMail", "DOB", "PlaceOfBirth", "Nomenee1", "Nomenee2", "ResidentialAddress", "PermanentAddress", "BloodGroup", "Remarks", "LoginName"})
        End Function

        ''' <summary>One salary structure as the SalaryStructure file holds it (the columns of its header).</summary>
        Public Shared Function FormatEmployeeSalaryStructureRecord(ByVal Table As DataTable, ByVal Index As Integer, ByVal DateFormat As String) As String
            Return FormatRow(Table, Index, DateFormat, {"EmployeeCode", "EffectiveDate", "Basic", "HRA", "DA", "Conveyance", "TDS", "PF", "PFEmployerContribution", "ESIC", "ESICEmployerContribution", "PT", "OTPerHour", "LOP"})
        End Function

    End Class
End Namespace
