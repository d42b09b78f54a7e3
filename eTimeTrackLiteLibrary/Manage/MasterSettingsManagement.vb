Imports System.IO
Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>The master settings row, the supporting company's details and the licence state.</summary>
    Public Class MasterSettingsManagement

        ''' <summary>Loads the master settings. With LoadLicense the licence key is validated and the
        ''' limits it grants are set; a key that does not validate leaves the evaluation limits.</summary>
        Public Shared Sub GetMasterSettingsDetails(ByRef Settings As MasterSettings, ByRef ErrObj As ErrorObj, Optional ByVal LoadLicense As Boolean = False)
            ' Callers may pass Nothing for ErrObj; a new one is made so that the error paths below
            ' have an object to write to.
            ErrObj = If(ErrObj, New ErrorObj)
            Try
                ' A Nothing Settings is replaced by a new object, which the ByRef parameter hands
                ' back.
                If Settings Is Nothing Then Settings = New MasterSettings
                ' Only the first row is read; the update methods below have no WHERE clause and so
                ' write every row.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM MasterSettings LIMIT 1")
                ' With no row, Settings is returned unfilled and the licence fields are not set.
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Master settings are missing."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Settings, Table.Rows(0))
                ' The dates are rewritten as yyyy-MM-dd text after FillEntity, replacing what it
                ' set; a null column skips the rewrite.
                If Not IsDBNull(Table.Rows(0)("ExpiryDate")) Then Settings.ExpiryDate = CDate(Table.Rows(0)("ExpiryDate")).ToString("yyyy-MM-dd")
                If Not IsDBNull(Table.Rows(0)("LastWebCheckDate")) Then Settings.LastWebCheckDate = CDate(Table.Rows(0)("LastWebCheckDate")).ToString("yyyy-MM-dd")
                ' The activation code is read from the program folder's file, which is created on
                ' the first call.
                Settings.ActivationCodeFromFile = GetActivationCodeFromFile()
                Dim ExpireDays As Integer, DeviceNumbers As Integer, IsOk As Boolean
                ' AndAlso skips ValidateLicense when License is empty. ValidateLicense returns
                ' False for every input, so IsValidLicense ends False either way, and LoadLicense
                ' is only passed through as LoadLimits.
                Settings.IsValidLicense = Settings.License <> "" AndAlso ValidateLicense(Settings.License, Settings.ActivationCode, ExpireDays, DeviceNumbers, IsOk, LoadLicense, False)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The code that identifies this installation to the vendor, kept in ActivationCode.dat
        ''' in the program folder; made once, at the first read.</summary>
        Private Shared Function GetActivationCodeFromFile() As String
            Dim FileName As String = Path.Combine(DatabaseConnection.ProgramFolder, "ActivationCode.dat")
            ' The Guid "N" format gives 32 hex digits without hyphens; the first 16, upper-cased,
            ' become the code. The file is written only when absent, so later calls return the
            ' same code.
            If Not File.Exists(FileName) Then File.WriteAllText(FileName, Guid.NewGuid().ToString("N").Substring(0, 16).ToUpper())
            ' Trim drops a trailing newline or spaces left by editing the file.
            Return File.ReadAllText(FileName).Trim()
        End Function

        ''' <summary>Licence keys are issued and checked by the vendor's licence server, which this
        ''' build cannot reach: no key validates here, and nothing is granted.</summary>
        Public Shared Function ValidateLicense(ByVal LicenseKey As String, ByVal ActivationCode As String, ByRef ExpireDays As Integer, ByRef DeviceNumbers As Integer, ByRef IsOk As Boolean, ByVal LoadLimits As Boolean, ByVal IsWeb As Boolean) As Boolean
            ' Every ByRef output is zeroed before the False result, so callers never keep limits
            ' from an earlier call.
            IsOk = False
            ExpireDays = 0
            DeviceNumbers = 0
            Return False
        End Function

        ''' <summary>Extension codes come from the vendor's licence server too: none is accepted here.</summary>
        Public Shared Function ExtendExpiryDate(ByVal VerificationCode As String) As Boolean
            Return False
        End Function

        Public Shared Sub SaveLicenseKey(ByVal Settings As MasterSettings)
            ' LastWebCheckDate is held as text; it is stored as a date when IsDate accepts it,
            ' otherwise Nothing is passed. There is no Try here, so errors reach the caller as
            ' exceptions.
            DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET License=@p0, LicenseStatus=@p1, ActivationCode=@p2, WebURL=@p3, WebCheckDays=@p4, LastWebCheckDate=@p5", Settings.License, Settings.LicenseStatus, Settings.ActivationCode, Settings.WebURL, Settings.WebCheckDays, If(IsDate(Settings.LastWebCheckDate), CDate(Settings.LastWebCheckDate), CObj(Nothing)))
        End Sub

        ''' <summary>Adds this installation's figures to the data set sent to the licence server.</summary>
        Public Shared Sub GetLicenseInfo(ByRef Info As DataSet, ByRef ErrObj As ErrorObj)
            Try
                Dim EmployeeCount As Integer, DeviceCount As Integer
                ' ErrObj is passed on and nothing here checks it, so the row below is added with
                ' whatever counts come back.
                EmployeeManagement.GetEmployeeAndDeviceCount(EmployeeCount, DeviceCount, ErrObj)
                ' DataTableCollection.Add throws when Info already has an InstallationDetails
                ' table, so a second call on the same set fails into ErrObj.
                Dim Table As DataTable = Info.Tables.Add("InstallationDetails")
                Table.Columns.Add("Employees", GetType(Integer))
                Table.Columns.Add("Devices", GetType(Integer))
                Table.Columns.Add("Version")
                ' ExecuteScalar takes Version from the first settings row the query returns.
                Table.Rows.Add(EmployeeCount, DeviceCount, DatabaseConnection.ExecuteScalar("SELECT Version FROM MasterSettings"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub SaveLastBackupDate(ByRef ErrObj As ErrorObj)
            Try
                ' Date.Today carries no time of day, so the stored value is midnight of the backup
                ' day.
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET LastBackUpDate=@p0", Date.Today)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The supporting company shown in the status bars and Support Details.</summary>
        Public Shared Sub LoadCompanyDetails(ByRef SupportingCompanyName As String, ByRef Address1 As String, ByRef Address2 As String, ByRef CompanyContactNo As String, ByRef Website As String)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM SupportDetails LIMIT 1")
                ' With no row, the ByRef fields keep the values the caller passed.
                If Table.Rows.Count = 0 Then Exit Sub
                ' CStr throws on a null column; the empty Catch then ends the load silently,
                ' leaving the fields already read changed and the rest as the caller passed them.
                SupportingCompanyName = CStr(Table.Rows(0)("SupportingCompanyName"))
                Address1 = CStr(Table.Rows(0)("Address1"))
                Address2 = CStr(Table.Rows(0)("Address2"))
                CompanyContactNo = CStr(Table.Rows(0)("CompanyContactNo"))
                Website = CStr(Table.Rows(0)("Website"))
            Catch ex As Exception
            End Try
        End Sub

        Public Shared Sub SaveCompanyDetails(ByVal SupportingCompanyName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal CompanyContactNo As String, ByVal Website As String)
            ' Clearing the table before the insert keeps a single SupportDetails row for
            ' LoadCompanyDetails to read. There is no Try, so errors reach the caller.
            DatabaseConnection.ExecuteNonQuery("DELETE FROM SupportDetails")
            DatabaseConnection.ExecuteNonQuery("INSERT INTO SupportDetails (SupportingCompanyName, Address1, Address2, CompanyContactNo, Website) VALUES (@p0,@p1,@p2,@p3,@p4)", SupportingCompanyName, Address1, Address2, CompanyContactNo, Website)
        End Sub

        ''' <summary>Saves the fields of the master settings screen.</summary>
        Public Shared Sub UpdateMasterDetails(ByVal Settings As MasterSettings, ByRef ErrObj As ErrorObj)
            Try
                ' Only the fields of the settings screen are written; licence, memo and path
                ' columns keep their stored values.
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET IsAlphaNumericEmployeeCode=@p0, IsEmpCodeAndEmpCodeInDeviceIsSame=@p1, IsFixedShift=@p2, shiftBeginTime=@p3, shiftEndTime=@p4, AttendanceYearStartDate=@p5, AttendanceYearStartMonth=@p6, ExtraHourShiftExpires=@p7, PunchBeginDuration=@p8, MinDiffBetweenTwoPunch=@p9, IsAutoBackUp=@p10, BackUpdays=@p11, AutoBackuppath=@p12, IsAutoShift=@p13",
                    Settings.IsAlphaNumericEmployeeCode, Settings.IsEmpCodeAndEmpCodeInDeviceIsSame, Settings.IsFixedShift, Settings.shiftBeginTime, Settings.shiftEndTime, Settings.AttendanceYearStartDate, Settings.AttendanceYearStartMonth, Settings.ExtraHourShiftExpires, Settings.PunchBeginDuration, Settings.MinDiffBetweenTwoPunch, Settings.IsAutoBackUp, Settings.BackUpdays, Settings.AutoBackuppath, Settings.IsAutoShift)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Saves the memo subjects, texts and signature.</summary>
        Public Shared Sub UpdateMemoDetails(ByVal Settings As MasterSettings, ByRef ErrObj As ErrorObj)
            Try
                ' Writes only the memo columns, leaving the other settings as stored.
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET MemoSignature=@p0, MemoAbsentSubject=@p1, MemoAbsentText=@p2, MemoLateEarlySubject=@p3, MemoLateEarlyText=@p4, MemoMissedPunchSubject=@p5, MemoMissedPunchText=@p6, MemoHalfDayForLateEarlySubject=@p7, MemoHalfDayForLateEarlyText=@p8",
                    Settings.MemoSignature, Settings.MemoAbsentSubject, Settings.MemoAbsentText, Settings.MemoLateEarlySubject, Settings.MemoLateEarlyText, Settings.MemoMissedPunchSubject, Settings.MemoMissedPunchText, Settings.MemoHalfDayForLateEarlySubject, Settings.MemoHalfDayForLateEarlyText)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Whether the device logs are cleared from the devices after each download.</summary>
        Public Shared Sub UpdateAutoClearLogs(ByVal IsAutoClearLogs As Boolean, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET IsAutoClearLogs=@p0", IsAutoClearLogs)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The folder of the employee photos.</summary>
        Public Shared Sub UpdateEmployeePhotoPath(ByVal PhotoPath As String, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE MasterSettings SET EmployeePhotoPath=@p0", PhotoPath)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
