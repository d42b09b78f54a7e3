' Imports employee records from an .xls workbook: either the main employee list or, when
' ImportOtherDetails is set, the personal details keyed by employee code. btn_Import_Click reads
' the named sheet into a DataTable and checks its column names against a fixed header with
' CheckHeader or CheckHeaderOther. It then copies each row into a string array, which
' GetEmployeevalueFromCSVFile or GetEmployeevalueFromCSVFileOther turns into an Employee, with
' AdjustValue checking dates. Each record goes to EmployeeManagement, and row errors collect in
' msgstr for the Display Error link. The progress fields and strDateFormat are form-level state
' that each import resets or sets first.
Imports System.IO
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmImportEmployees
    Dim objError As New ErrorObj
    Dim objfrmCompany As New frmCompany
    ''' <summary>
    ''' Set from the current culture's short date pattern at the start of btn_Import_Click;
    ''' GetEmployeevalueFromCSVFile formats DOJ, DOC and DOR with it, so it must be called only
    ''' after that point.
    ''' </summary>
    Dim strDateFormat As String
    ''' <summary>
    ''' Percentage added per successfully imported row, computed as 100 divided by the sheet's row
    ''' count.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Holds one line per failed row, shown by lbl_DisplayError; cleared at the start of each
    ''' import.
    ''' </summary>
    Dim msgstr As String = ""
    ''' <summary>
    ''' Set by the caller before the form loads; it switches the window title, template file, sheet
    ''' name, header check, field mapping and import call.
    ''' </summary>
    Public ImportOtherDetails As Boolean = False

    Private Sub frmImportEmployees_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The company/department validation option is passed only to ImportEmployee, so it is
        ' hidden for the other-details import.
        If ImportOtherDetails = True Then
            Text = "Import Employee other details"
            chkValidateCompanyDepartment.Visible = False
        End If

        LoadProgressBarDefaultValue()
    End Sub
    Private Sub lbl_DisplayError_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbl_DisplayError.LinkClicked
        Dim objfrmDisplayError As New frmDisplayError
        objfrmDisplayError.Errormsg = msgstr
        objfrmDisplayError.ShowDialog()
        objfrmDisplayError.Dispose()
    End Sub
    Private Sub lnklbl_FileFormat_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbl_FileFormat.LinkClicked
        ' Opens the sample template kept beside the executable through the shell's file
        ' association; which template depends on ImportOtherDetails.
        Dim STrPath As String = My.Application.Info.DirectoryPath
        If ImportOtherDetails = True Then
            STrPath = STrPath & "\Employeelistotherdetails.xls"
        Else
            STrPath = STrPath & "\EmployeeList.xls"
        End If
        Process.Start(STrPath)
    End Sub

    Private Sub btn_Browse_Click(sender As System.Object, e As System.EventArgs) Handles btn_Browse.Click
        OFD.Filter = "(*.xls|*.xls"
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OFD.FileName <> "" Then
                txt_Path.Text = OFD.FileName.ToString
            End If
        End If
        ' Picking a new file resets the bar and hides the error link from any earlier run.
        LoadProgressBarDefaultValue()
    End Sub


    Private Sub btn_Import_Click(sender As System.Object, e As System.EventArgs) Handles btn_Import.Click
        lbl_DisplayError.Visible = False
        lbl_DisplayError.Enabled = False
        LoadProgressBarDefaultValue()
        ' Errors from a previous run are discarded so the Display Error link only shows this
        ' import's rows.
        msgstr = ""
        If txt_Path.Text = "" Then
            MessageBox.Show("Please select a .xls type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim ds As New DataSet
        Dim objEmployee As New Employee
        Dim i As Integer = 0
        Dim li As Integer = 0
        Dim numRows As Integer
        Dim strInRecord() As String
        Dim strPath As String = txt_Path.Text
        strDateFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Dim StrPartial() As String
        Try
            ' Reading the whole file first makes a missing or locked path fail straight into the
            ' catch block before any row is imported.
            strInRecord = File.ReadAllLines(strPath)
            numRows = strInRecord.Length - 1
            Dim tablex As DataTable
            Dim aArray As String()
            Dim adaptera As OleDb.OleDbDataAdapter
            Dim cnn As OleDb.OleDbConnection
            Dim strProvider As String
            Dim strPathx As String
            Dim ProcessorArch As String
            ProcessorArch = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""
            ' IndexOf must be greater than zero, so a value such as "AMD64" (index 3) selects the
            ' ACE provider while "x86" selects Jet.
            If ProcessorArch.IndexOf("64") > 0 Then
                strProvider = "Microsoft.ACE.OLEDB.12.0"
            Else
                strProvider = "Microsoft.Jet.OLEDB.4.0"
            End If
            strPathx = "provider=" & strProvider & ";Data Source='" & txt_Path.Text & "';Extended Properties='Excel 8.0;Imex=1;';"
            ' Jet/ACE can't be had and Mono's OleDb classes throw (even from their finalizer), so the
            ' Excel stand-in reads the sheet. The workbook must contain a sheet with exactly this name.
            tablex = New DataTable
            ' The sheet name follows the mode, so a workbook built from the wrong template fails
            ' here and lands in the catch block.
            tablex = ExcelStandIn.ExcelSheetReader.ReadSheet(txt_Path.Text, If(ImportOtherDetails, "Employeelistotherdetails$", "EmployeeList$"))
            aArray = New String(tablex.Columns.Count - 1) {}
            Dim co As Integer = 0
            For Each column As DataColumn In tablex.Columns
                aArray(co) = column.ColumnName
                co = co + 1
            Next
            ' A fresh ErrorObj is needed because the header check only ever sets a message, never
            ' clears one.
            objError = New ErrorObj
            If ImportOtherDetails = True Then
                CheckHeaderOther(aArray, objError)
            Else
                CheckHeader(aArray, objError)
            End If
            Application.DoEvents()
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' After the header check passes, this array has 14 slots in other-details mode and 18
            ' otherwise, matching the fixed indices filled below.
            ReDim StrPartial(tablex.Columns.Count - 1)
            ' On an empty sheet this division gives infinity rather than an error, but the loop
            ' then never runs and the bar is forced to 100 afterwards.
            ProgressBarIncrementValue = 100 / tablex.Rows.Count
            For i = 0 To tablex.Rows.Count - 1
                objEmployee = New Employee
                objError = New ErrorObj
                If ImportOtherDetails = True Then
                    ' Column lookups are by name, so they depend on the exact header spellings
                    ' checked earlier, such as "ResedenceAddress" and "ShiftRoaster".
                    StrPartial(0) = tablex.Rows(i).Item("EmployeeCode").ToString
                    StrPartial(1) = tablex.Rows(i).Item("FatherName").ToString
                    StrPartial(2) = tablex.Rows(i).Item("MotherName").ToString
                    StrPartial(3) = tablex.Rows(i).Item("ContactNo").ToString
                    StrPartial(4) = tablex.Rows(i).Item("eMail").ToString
                    StrPartial(5) = tablex.Rows(i).Item("DOB").ToString
                    StrPartial(6) = tablex.Rows(i).Item("BirthPlace").ToString
                    StrPartial(7) = tablex.Rows(i).Item("Nominee1").ToString
                    StrPartial(8) = tablex.Rows(i).Item("Nominee2").ToString
                    StrPartial(9) = tablex.Rows(i).Item("ResedenceAddress").ToString
                    StrPartial(10) = tablex.Rows(i).Item("PermanentAddress").ToString
                    StrPartial(11) = tablex.Rows(i).Item("BloodGroup").ToString
                    StrPartial(12) = tablex.Rows(i).Item("Remarks").ToString
                    StrPartial(13) = tablex.Rows(i).Item("LoginName").ToString
                Else
                    StrPartial(0) = tablex.Rows(i).Item("EmployeeCode").ToString
                    StrPartial(1) = tablex.Rows(i).Item("EmployeeName").ToString
                    StrPartial(2) = tablex.Rows(i).Item("DeviceCode").ToString
                    StrPartial(3) = tablex.Rows(i).Item("Company").ToString
                    StrPartial(4) = tablex.Rows(i).Item("Department").ToString
                    StrPartial(5) = tablex.Rows(i).Item("Location").ToString
                    StrPartial(6) = tablex.Rows(i).Item("Designation").ToString
                    StrPartial(7) = tablex.Rows(i).Item("Grade").ToString
                    StrPartial(8) = tablex.Rows(i).Item("Team").ToString
                    StrPartial(9) = tablex.Rows(i).Item("Category").ToString
                    StrPartial(10) = tablex.Rows(i).Item("EmploymentType").ToString
                    StrPartial(11) = tablex.Rows(i).Item("Gender").ToString
                    StrPartial(12) = tablex.Rows(i).Item("DOJ").ToString
                    StrPartial(13) = tablex.Rows(i).Item("DOC").ToString
                    StrPartial(14) = tablex.Rows(i).Item("CardNumber").ToString
                    StrPartial(15) = tablex.Rows(i).Item("ShiftRoaster").ToString
                    StrPartial(16) = tablex.Rows(i).Item("Status").ToString
                    StrPartial(17) = tablex.Rows(i).Item("DOR").ToString
                End If
                ' Rows with a blank employee code are skipped silently; they add no error line, no
                ' progress and no count.
                If StrPartial(0) <> "" Then
                    If ImportOtherDetails = True Then
                        GetEmployeevalueFromCSVFileOther(StrPartial, objEmployee, objError)
                        If objError.Message = "" Then
                            objError.Message = EmployeeManagement.ImportEmployeeOther(objEmployee, Main.objLoginUser.UserId)
                        End If
                    Else
                        GetEmployeevalueFromCSVFile(StrPartial, objEmployee, objError)
                        ' Device expiry values are fixed for every imported employee after parsing
                        ' and before ImportEmployee, overriding nothing read from the sheet.
                        objEmployee.DeviceExpiryRule = 0
                        objEmployee.DeviceExpirySartDate = "2000-01-01"
                        objEmployee.DeviceExpiryEndDate = "2025-01-01"
                        If objError.Message = "" Then
                            objError.Message = EmployeeManagement.ImportEmployee(objEmployee, Main.objLoginUser.UserId, chkValidateCompanyDepartment.Checked, False)
                            If objError.Message = "" Then
                                ' Roster assignment runs only after a clean import; its error goes
                                ' into the same objError, so the row is then reported as failed
                                ' and not counted in li.
                                ShiftRotationMasterManagement.AddEmployeeShiftFromRosters(objEmployee, objError)
                            End If
                        End If
                    End If
                    ' The company id is appended for each non-blank row, whether it succeeded or
                    ' failed.
                    Main.objLoginUser.CompanyIdList = Main.objLoginUser.CompanyIdList & "," & objEmployee.CompanyId
                    If objError.Message <> "" Then
                        ' Rows are reported one-based, so the first data row below the header is
                        ' row 1.
                        msgstr = msgstr & "Error occured at Rownumber " & CDbl(i.ToString) + 1 & "  " & objError.Message.ToString & vbCrLf
                    Else
                        ' The rounding guard keeps the bar within 100; with 3 rows each step is
                        ' 33.33, and after the third the rounded 99.99 is 100, which still passes.
                        If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                            Application.DoEvents()
                            ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                            Progressbar_ImportEmployee.Value = ProgressBarValue
                            lbl_percantage.Text = System.Math.Round(CDec(Progressbar_ImportEmployee.Value)) & " %"
                        End If
                        li = li + 1
                    End If
                End If
            Next
            ' Failed rows never advance the bar, so it is forced to 100 once the loop ends.
            Progressbar_ImportEmployee.Value = 100
            lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"
            If msgstr = "" Then
                MessageBox.Show("Total " + li.ToString + " Employee Imported Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Total " + li.ToString + " Employee Imported Successfully.Some error occured while importing.You can see the error by clicking Display Error link.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                lbl_DisplayError.Visible = True
                lbl_DisplayError.Enabled = True
            End If
        Catch ex As Exception
            ' Any exception stops the remaining rows; the message reports li, the number of rows
            ' that had already gone through the import before the failure.
            MessageBox.Show("Please check file format." & vbCrLf & ex.Message & vbCrLf & "Total " + li.ToString + " Employee Imported Successfully.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If msgstr <> "" Then
                lbl_DisplayError.Visible = True
                lbl_DisplayError.Enabled = True
            End If
            Exit Sub
        End Try

    End Sub

    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Maps the 18-value standard row into objemployee by fixed index and fills defaults, then
    ''' writes any validation failure into ObjError.Message; the caller imports only when that
    ''' message stays empty.
    ''' </summary>
    Public Sub GetEmployeevalueFromCSVFile(ByVal Str() As String, ByRef objemployee As Employee, ByRef ObjError As ErrorObj)
        objemployee.EmployeeCode = CStr(Str.GetValue(0))
        objemployee.EmployeeName = CStr(Str.GetValue(1))
        objemployee.DeviceCode = CStr(Str.GetValue(2))
        objemployee.CompanySName = CStr(Str.GetValue(3))
        objemployee.DepartmentSName = CStr(Str.GetValue(4))
        objemployee.Location = CStr(Str.GetValue(5))
        objemployee.Designation = CStr(Str.GetValue(6))
        objemployee.Grade = CStr(Str.GetValue(7))
        objemployee.Team = CStr(Str.GetValue(8))
        objemployee.CategorySName = CStr(Str.GetValue(9))
        objemployee.EmployementType = CStr(Str.GetValue(10))
        objemployee.HolidayGroup = -1
        ' Reads past the end of a short array land in these catch blocks and fall back to the
        ' stated defaults instead of stopping the row.
        Try
            objemployee.ShiftRosterMasterName = Trim(CStr(Str.GetValue(15)).ToString.ToUpper)
        Catch ex As Exception
            objemployee.ShiftRosterMasterName = ""
        End Try

        Try
            objemployee.Gender = CStr(Str.GetValue(11))
        Catch ex As Exception
            objemployee.Gender = "Male"
        End Try
        Try
            objemployee.DOJ = AdjustValue(Str.GetValue(12), "1900-01-01", "Date")
        Catch ex As Exception
            objemployee.DOJ = "1900-01-01"
        End Try

        Try
            objemployee.DOC = AdjustValue(Str.GetValue(13), "1900-01-01", "Date")
        Catch ex As Exception
            objemployee.DOC = "1900-01-01"
        End Try
        Try
            objemployee.EmployeeRFIDNumber = Trim(CStr(Str.GetValue(14)))
        Catch ex As Exception
            objemployee.EmployeeRFIDNumber = ""
        End Try

        If (objemployee.DOJ.ToString <> "") Then
            ' Reformats the date into strDateFormat, which btn_Import_Click must already have set.
            objemployee.DOJ = objemployee.DOJ.ToString(strDateFormat)
        End If
        If (objemployee.DOC.ToString <> "") Then
            objemployee.DOC = objemployee.DOC.ToString(strDateFormat)
        End If
        ' With validation off, blank company and department become "Default"; with it on, they
        ' stay blank and trigger the errors below.
        If (objemployee.CompanySName = "") AndAlso (Not chkValidateCompanyDepartment.Checked) Then
            objemployee.CompanySName = "Default"
        End If
        If (objemployee.DepartmentSName = "") AndAlso (Not chkValidateCompanyDepartment.Checked) Then
            objemployee.DepartmentSName = "Default"
        End If

        If (objemployee.CategorySName = "") Then
            objemployee.CategorySName = "Default"
        End If
        If objemployee.EmployementType = "" Then
            objemployee.EmployementType = "Permanent"
        ElseIf objemployee.EmployementType = "permanent" Then
            objemployee.EmployementType = "Permanent"
        End If
        ' As with employment type, only exact "male"/"female" are capitalised, and a blank gender
        ' becomes "Male".
        If objemployee.Gender = "male" Then
            objemployee.Gender = "Male"
        ElseIf objemployee.Gender = "female" Then
            objemployee.Gender = "Female"
        ElseIf objemployee.Gender = "" Then
            objemployee.Gender = "Male"
        End If
        objemployee.Status = "Working"
        Try
            ' An empty Status cell overwrites the "Working" default with an empty string; the
            ' default survives only if reading the value throws.
            objemployee.Status = Trim(Str.GetValue(16).ToString)
        Catch ex As Exception
            objemployee.Status = "Working"
        End Try
        Try

            ' A missing or unparsable DOR becomes "3000-01-01", a far-future date, while DOJ and
            ' DOC default to "1900-01-01".
            objemployee.DOR = AdjustValue(Str.GetValue(17), "3000-01-01", "Date")
        Catch ex As Exception
            objemployee.DOR = "3000-01-01"
        End Try
        If (objemployee.DOR.ToString <> "") Then
            objemployee.DOR = objemployee.DOR.ToString(strDateFormat)
        End If


        ' When the master setting says the two codes are the same, the sheet's DeviceCode is
        ' ignored; otherwise the employee code is used only when DeviceCode is blank.
        If Main.ObjMasterSettings.IsEmpCodeAndEmpCodeInDeviceIsSame = True Then
            objemployee.DeviceCode = objemployee.EmployeeCode
        End If
        If objemployee.DeviceCode = "" Then
            objemployee.DeviceCode = objemployee.EmployeeCode
        End If

        ' The numeric check applies only when alphanumeric codes are disabled and a code is
        ' present.
        If objemployee.EmployeeCode <> "" Then
            If Main.ObjMasterSettings.IsAlphaNumericEmployeeCode = False Then
                If CommonFunctions.ValidateNumeric(objemployee.EmployeeCode) = False Then

                    ObjError.Message = "Employee Code Should be Numeric only."
                End If
            End If
        End If
        ' These checks run in order and each overwrites the message, so when several fail the
        ' department message is the one reported.
        If objemployee.CompanySName = "" Then
            ObjError.Message = "Company name cannot be empty."
        End If

        If objemployee.DepartmentSName = "" Then
            ObjError.Message = "Department name cannot be empty."
        End If

    End Sub
    ''' <summary>
    ''' Maps the other-details row by fixed index; only DOB, LoginName and the password are guarded
    ''' against bad or missing values.
    ''' </summary>
    Public Sub GetEmployeevalueFromCSVFileOther(ByVal Str() As String, ByRef objemployee As Employee, ByRef ObjError As ErrorObj)

        objemployee.EmployeeCode = CStr(Str.GetValue(0))
        objemployee.FatherName = CStr(Str.GetValue(1))
        objemployee.MotherName = CStr(Str.GetValue(2))
        objemployee.ContactNo = CStr(Str.GetValue(3))
        objemployee.Email = CStr(Str.GetValue(4))
        Try
            objemployee.DOB = AdjustValue(Str.GetValue(5), "1900-01-01", "Date")
        Catch ex As Exception
            objemployee.DOB = "1900-01-01"
        End Try
        objemployee.PlaceOfBirth = CStr(Str.GetValue(6))
        objemployee.Nomenee1 = CStr(Str.GetValue(7))
        objemployee.Nomenee2 = CStr(Str.GetValue(8))
        objemployee.ResidentialAddress = CStr(Str.GetValue(9))
        objemployee.PermanentAddress = CStr(Str.GetValue(10))
        objemployee.BloodGroup = CStr(Str.GetValue(11))
        objemployee.Remarks = CStr(Str.GetValue(12))
        Try
            objemployee.LoginName = CStr(Str.GetValue(13))
        Catch ex As Exception
            objemployee.LoginName = ""
        End Try
        Try
            ' A non-empty value at index 14 is stored encrypted; a blank value or an array too
            ' short for index 14 leaves LoginPassword empty.
            If Trim(CStr(Str.GetValue(14))) <> "" Then
                objemployee.LoginPassword = EncryptPassword.getEncryptedPassword(Trim(CStr(Str.GetValue(14))))
            Else
                objemployee.LoginPassword = ""
            End If
        Catch ex As Exception
            objemployee.LoginPassword = ""
        End Try

    End Sub
    ''' <summary>
    ''' Resets both the bar and its backing value, since the increments in btn_Import_Click add onto
    ''' ProgressBarValue.
    ''' </summary>
    Sub LoadProgressBarDefaultValue()

        Progressbar_ImportEmployee.Value = 0
        ProgressBarValue = 0
        lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"
        lbl_DisplayError.Visible = False
        lbl_DisplayError.Enabled = False
    End Sub
    ''' <summary>
    ''' Joins the sheet's column names with commas and compares the result to the expected list
    ''' exactly, so order, case, and any extra or missing column all cause a mismatch.
    ''' </summary>
    Public Sub CheckHeader(ByVal Str() As String,
                                 ByRef ObjError As ErrorObj)

        Dim expectedRowHdr As String = "EmployeeCode,EmployeeName,DeviceCode,Company,Department,Location,Designation,Grade,Team,Category,EmploymentType,Gender,DOJ,DOC,CardNumber,ShiftRoaster,Status,DOR"
        Dim _expectedRowHdr As String
        Dim j As Integer = 0
        Dim Tmp As String = ""
        While j < Str.Length
            Tmp = Tmp + Str(j).ToString + ","
            j = j + 1
        End While
        ' Trims the trailing comma; with no columns, LastIndexOf returns -1 and Remove throws,
        ' which the caller's catch block reports.
        _expectedRowHdr = Tmp.Remove(Tmp.LastIndexOf(","))
        If expectedRowHdr <> _expectedRowHdr Then
            ObjError.Message = "File Header does not match.Please check the File Format."
        End If

    End Sub
    ''' <summary>
    ''' Same joined-string comparison as CheckHeader, against the 14 other-details column names.
    ''' </summary>
    Public Sub CheckHeaderOther(ByVal Str() As String,
                                   ByRef ObjError As ErrorObj)

        Dim expectedRowHdr As String = "EmployeeCode,FatherName,MotherName,ContactNo,eMail,DOB,BirthPlace,Nominee1,Nominee2,ResedenceAddress,PermanentAddress,BloodGroup,Remarks,LoginName"
        Dim _expectedRowHdr As String
        Dim j As Integer = 0
        Dim Tmp As String = ""
        While j < Str.Length
            Tmp = Tmp + Str(j).ToString + ","
            j = j + 1
        End While
        _expectedRowHdr = Tmp.Remove(Tmp.LastIndexOf(","))
        If expectedRowHdr <> _expectedRowHdr Then
            ObjError.Message = "File Header does not match.Please check the File Format."
        End If

    End Sub
    ''' <summary>
    ''' Returns the input text unchanged when it converts to a date, otherwise DefaultValue; for
    ''' example "2020-08-15" comes back as is, while "abc", DBNull or blank gives the default.
    ''' </summary>
    Public Function AdjustValue(ByVal InValue As Object,
                             ByVal DefaultValue As String,
                             ByVal DataType As String) As String
        Dim tmp As String = ""
        Dim dateadj As Date
        Select Case DataType
            Case "Date"
                Try

                    If IsDBNull(InValue) Then
                        tmp = DefaultValue
                        Exit Select
                    Else
                        ' CDate is used only as a parse test under the current culture; the
                        ' returned value is the original text, not the parsed date.
                        dateadj = CDate(InValue)
                        tmp = CStr(InValue)
                    End If
                Catch ex As Exception
                    tmp = DefaultValue
                End Try

        End Select
        ' Covers blank input and any DataType other than "Date", for which tmp is never set and
        ' the default is returned.
        If Trim(tmp) = "" Then
            tmp = DefaultValue
        End If
        Return tmp
    End Function
End Class
