Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports eTimeTrackLiteLibrary

Public Class frmManuallyExportToParallelDB
    ''' <summary>
    ''' Start of the export range with the time stripped. The export click sets it from the From
    ''' picker. The To picker sets ToDate the same way.
    ''' </summary>
    Dim FromDate As DateTime
    Dim ToDate As DateTime
    Dim tempDate As DateTime
    ''' <summary>
    ''' Percentage added per exported row. It is computed once per export from the row count.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Running progress kept as a Double so that fractional steps, such as 0.3% per row, add up
    ''' before being shown on the integer progress bar.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    Dim dsDeviceLogs As New DataSet
    ''' <summary>
    ''' Maps a verify-mode code, read from column C5 of each log row, to its display name. It is
    ''' shared and rebuilt on every form load.
    ''' </summary>
    Private Shared dictVerifyMode As New Dictionary(Of String, String)
    ''' <summary>
    ''' Target-database settings shared by the export loop and UploadLogsToParallelDatabase. Each
    ''' column-name property that is not "" or " " adds that column to the insert. A non-blank
    ''' AttPhoto switches the loop from inserting rows to uploading photos.
    ''' </summary>
    Shared objParallelDatabaseDetails As New eTimeTrackLiteLibrary.Data.Master.ParallelDatabaseDetails

#Region "Events"

    ''' <summary>
    ''' The order matters: defaults reset the UI first, then the target settings and verify modes
    ''' are loaded. The export click depends on both.
    ''' </summary>
    Private Sub frmManuallyExportToParallelDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        loadDefaults()
        GetParallelDatabaseDetails()
        LoadVerificationMode()

    End Sub
    Private Sub LoadVerificationMode()

        ' A fresh dictionary is made so that a repeated load cannot leave stale or duplicate codes
        ' before the library fills it.
        dictVerifyMode = New Dictionary(Of String, String)
        Manage.DeviceManagement.GetVerificationMode(dictVerifyMode, Nothing)

    End Sub
    Public Sub GetParallelDatabaseDetails()
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' The library fills the shared settings object in place. On error the message is shown,
        ' but the form stays usable with whatever values the object already holds.
        Manage.DeviceManagement.GetParallelDatabaseDetails(objParallelDatabaseDetails, objErr)
        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message)
            Exit Sub
        End If
    End Sub

    Private Sub loadDefaults()

        ' Defaults the range to start one month before today. The To picker keeps its own value.
        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Now)
        ProgressBar_Export.Value = 0
        ProgressBarValue = 0
        lbl_percantage.Text = ProgressBar_Export.Value & " %"
        btn_Export.Enabled = True
      
    End Sub

    ''' <summary>
    ''' Validates the range, fetches the logs, and walks them row by row. For each row it builds a
    ''' DeviceLogs object and then either inserts it as a row or uploads its photo, depending on
    ''' AttPhoto. The first failing row stops the whole export.
    ''' </summary>
    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        Application.DoEvents()
        Dim dsDeviceLogs As DataSet
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' The button is disabled while DoEvents is pumping messages, so a second click cannot
        ' start a parallel export. Every exit path below enables it again.
        btn_Export.Enabled = False

        ' Comparing the short-date strings ignores time of day, so a To date that is earlier in
        ' hours on the same day is still accepted.
        If CDate(dtp_FromDate.Value.ToShortDateString) > CDate(dtp_ToDate.Value.ToShortDateString) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Export.Enabled = True
            Exit Sub
        End If

        ' Round-tripping through "yyyy-MM-dd" drops the time part, so DateDiff below counts whole
        ' days.
        FromDate = CDate(dtp_FromDate.Value.ToString("yyyy-MM-dd"))
        ToDate = CDate(dtp_ToDate.Value.ToString("yyyy-MM-dd"))

        ' Example: 1 Jan to 31 Jan gives 30 and is allowed, while 1 Jan to 1 Feb gives 31 and is
        ' refused. At most 31 calendar days can therefore be exported at once.
        If Math.Abs(DateDiff(DateInterval.Day, FromDate, ToDate)) >= 31 Then
            MessageBox.Show("Export can be processed only for a max of 31 days.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            btn_Export.Enabled = True
            Exit Sub
        End If

        tempDate = CDate(FromDate.ToString("yyyy-MM-dd"))
        dsDeviceLogs = New DataSet
        ' The library fills the dataset. Its first table must provide the columns read in the loop
        ' below: LogDate, DeviceId, C1, C5, WorkCode, TableName, DeviceLogId, FileName and the
        ' others.
        Manage.DeviceManagement.GetDeviceLogListForParallelDB(dsDeviceLogs, FromDate, ToDate, FromDate, ToDate, objErr)

        Try
            If dsDeviceLogs.Tables(0).Rows.Count > 0 Then
                Dim LogTime As DateTime
                Dim counter As Integer = 0
                Dim ErrorMessage As String
                ProgressBarValue = 0
                ProgressBar_Export.Value = ProgressBarValue
                lbl_percantage.Text = Math.Round(CDec(ProgressBar_Export.Value)) & " %"
                ' The +1 keeps the summed increments below 100 so the final jump to 100 marks
                ' completion. Example: 3 rows give 25 each, reaching 75 before the bar is set to
                ' 100 after the loop.
                ProgressBarIncrementValue = 100 / (dsDeviceLogs.Tables(0).Rows.Count + 1)
                If objErr.Message <> "" Then
                    MessageBox.Show("Error: " & objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_Export.Enabled = True
                    Exit Sub
                End If
                objErr = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

                LogTime = Now
                Do While (counter < dsDeviceLogs.Tables(0).Rows.Count)
                    ErrorMessage = ""
                    Dim objDeviceLogs As New eTimeTrackLiteLibrary.Data.Master.DeviceLogs
                    objErr = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    Dim strTime As String = ""

                    ' LogDate is normalised to a "yyyy-MM-dd HH:mm:ss" string.
                    ' UploadLogsToParallelDatabase parses it back with CDate and reformats it for
                    ' each target date column.
                    strTime = CDate(dsDeviceLogs.Tables(0).Rows(counter).Item("LogDate")).ToString("yyyy-MM-dd HH:mm:ss")
                    objDeviceLogs.DeviceId = dsDeviceLogs.Tables(0).Rows(counter).Item("DeviceId").ToString
                    objDeviceLogs.DeviceSName = dsDeviceLogs.Tables(0).Rows(counter).Item("DeviceSName").ToString
                    objDeviceLogs.DeviceSerialNumber = dsDeviceLogs.Tables(0).Rows(counter).Item("SerialNumber").ToString
                    objDeviceLogs.DownloadDate = Convert.ToDateTime(dsDeviceLogs.Tables(0).Rows(counter).Item("DownloadDate")).ToString("yyyy-MM-dd HH:mm:ss")
                    objDeviceLogs.DeviceEmpCode = dsDeviceLogs.Tables(0).Rows(counter).Item("UserId").ToString
                    objDeviceLogs.LogDateInString = strTime
                    ' C1 carries the punch direction. The upload later compares it with "in" to
                    ' choose InValue or OutValue.
                    objDeviceLogs.DeviceDirection = dsDeviceLogs.Tables(0).Rows(counter).Item("C1").ToString
                    objDeviceLogs.WorkCode = dsDeviceLogs.Tables(0).Rows(counter).Item("WorkCode").ToString
                    ' If C5 is missing or its code is not in dictVerifyMode, the exception is
                    ' swallowed and VerifyModeName keeps whatever value DeviceLogs starts with.
                    Try
                        objDeviceLogs.VerifyMode = dsDeviceLogs.Tables(0).Rows(counter).Item("C5").ToString
                        objDeviceLogs.VerifyModeName = dictVerifyMode(objDeviceLogs.VerifyMode.ToString)
                    Catch ex As Exception

                    End Try
                    ' A blank AttPhoto ("" or a single space) means row export. A non-blank
                    ' AttPhoto means only photos are uploaded and no row insert happens.
                    If objParallelDatabaseDetails.AttPhoto = "" Or objParallelDatabaseDetails.AttPhoto = " " Then
                        UploadLogsToParallelDatabase(objDeviceLogs, objParallelDatabaseDetails, ErrorMessage)
                    End If
                    ' The photo is looked up for every row. Any failure in this block only becomes
                    ' an error when AttPhoto is set; in row-export mode it is ignored.
                    Try
                        Dim tableName As String
                        Dim DeviceLogID As String
                        Dim FileName As String

                        tableName = dsDeviceLogs.Tables(0).Rows(counter).Item("TableName").ToString()
                        DeviceLogID = dsDeviceLogs.Tables(0).Rows(counter).Item("DeviceLogId").ToString()
                        FileName = dsDeviceLogs.Tables(0).Rows(counter).Item("FileName").ToString()
                        objErr = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                        Dim bytePhoto() As Byte = Nothing
                        Manage.DeviceManagement.GetDeviceLogPhotoById(bytePhoto, tableName, DeviceLogID, objErr, "0", "0")
                        ' Turning the library error into an exception routes it to the catch
                        ' below, where the AttPhoto check decides whether it counts.
                        If objErr.Message <> "" Then Throw New Exception(objErr.Message)
                        If Not bytePhoto Is Nothing And Not (objParallelDatabaseDetails.AttPhoto = "") And Not (objParallelDatabaseDetails.AttPhoto = " ") Then
                            Manage.DeviceManagement.UploadAttPhotoToParallelDatabase(objDeviceLogs, bytePhoto, objParallelDatabaseDetails)
                        End If
                    Catch ex As Exception
                        If Not (objParallelDatabaseDetails.AttPhoto = "") And Not (objParallelDatabaseDetails.AttPhoto = " ") Then
                            ErrorMessage = ex.Message
                        End If
                    End Try
                    ' Rows exported before the failing one are already written. Only the remaining
                    ' rows are skipped.
                    If ErrorMessage <> "" Then

                        MessageBox.Show("Error: " & ErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ProgressBar_Export.Value = 0
                        lbl_percantage.Text = ProgressBar_Export.Value & " %"
                        lbl_percantage.Refresh()
                        btn_Export.Enabled = True
                        Exit Sub
                    End If


                    ' Keeps the running value from passing 100 after rounding, since the bar
                    ' cannot take values above its maximum.
                    If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                        ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                        ' The bar, the label and DoEvents run only when more than one second has
                        ' passed since the last refresh. Large exports spend their time exporting
                        ' rather than redrawing, yet the window still stays responsive.
                        If Math.Abs(DateDiff(DateInterval.Second, LogTime, Now)) > 1 Then
                            ProgressBar_Export.Value = ProgressBarValue
                            lbl_percantage.Text = Math.Round(CDec(ProgressBar_Export.Value)) & " %"
                            Application.DoEvents()
                            LogTime = Now
                        End If
                    End If

                    counter += 1
                Loop

                ' Set explicitly because the per-row increments deliberately stop short of 100.
                ProgressBar_Export.Value = 100
                lbl_percantage.Text = ProgressBar_Export.Value & " %"
                lbl_percantage.Refresh()

                MessageBox.Show("Exported Successfully ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btn_Export.Enabled = True
            Else
                MessageBox.Show("No Logs Found", "information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btn_Export.Enabled = True
            End If

        Catch ex As Exception
            ' Catches failures outside the per-row error handling, such as a missing first table
            ' or a missing column in a row.
            MessageBox.Show("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Export.Enabled = True
        End Try
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Builds the SQL literal for a work code. Integer text goes in unquoted, for example "07"
    ''' becomes 7 and " -5 " becomes -5. Any other text is quoted with single quotes doubled, so A'1
    ''' becomes 'A''1' and an empty code becomes ''.
    ''' </summary>
    Private Shared Function FormatWorkCodeValue(ByVal workCode As String, ByVal databaseType As String) As String
        Dim number As Long
        If Long.TryParse(workCode, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, number) Then
            Return number.ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Dim text As String = Replace(workCode, "'", "''")
        If databaseType = "My Sql" Then
            ' Backslashes are doubled only for MySQL targets, where a backslash inside a quoted
            ' string acts as an escape character.
            text = Replace(text, "\", "\\")
        End If
        Return "'" & text & "'"
    End Function

    ''' <summary>
    ''' Builds an INSERT whose column list and value list are appended in the same order and under
    ''' the same conditions. It also builds a SELECT that the library can use to detect an existing
    ''' row, and a connection string chosen by DatabaseType. Any failure is returned through
    ''' ErrorMessage, and "" means success.
    ''' </summary>
    Public Sub UploadLogsToParallelDatabase(ByVal objDeviceLogs As eTimeTrackLiteLibrary.Data.Master.DeviceLogs, ByVal objParallelDatabaseDetails As eTimeTrackLiteLibrary.Data.Master.ParallelDatabaseDetails, ByRef ErrorMessage As String)
        Try

            Dim SQLToInsert As String
            Dim SQlToCheckData As String
            Dim strTime As String
            Dim strdate As String
            Dim strdate2 As String
            Dim DecryptedPassword As String

            Dim ObjDevice As New eTimeTrackLiteLibrary.Data.Master.Device
            Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            ObjDevice.DeviceId = objDeviceLogs.DeviceId
            ' The device is reloaded by id. The SerialNumb, DeviceShortName and DeviceId values
            ' inserted below come from this record rather than from the log row. objErr is not
            ' inspected.
            Manage.DeviceManagement.GetDeviceDetailsById(ObjDevice, objErr)

            SQLToInsert = "Insert Into " & objParallelDatabaseDetails.TableName & "("

            ' "where 1=1" lets every later condition start with " and ". Only the employee code
            ' and the date/time columns are added as conditions.
            SQlToCheckData = "Select 1 from " & objParallelDatabaseDetails.TableName & " where 1=1"

            Dim objErrcheck As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Dim ConnectionString As String
            Dim Dataprovider As String
            Dim DataSource As String
            Dim Value As String

            ' A column is included only when its configured name is neither "" nor " ". The same
            ' test guards the matching value block further down.
            If objParallelDatabaseDetails.EmployeeCode <> "" And objParallelDatabaseDetails.EmployeeCode <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.EmployeeCode & ","
                SQlToCheckData = SQlToCheckData & " and " & objParallelDatabaseDetails.EmployeeCode & "='" & Replace(objDeviceLogs.DeviceEmpCode, "'", "''") & "' "
            End If
            If objParallelDatabaseDetails.LogDateTime <> "" And objParallelDatabaseDetails.LogDateTime <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.LogDateTime & ","
                ' The value is formatted with the same format string used for the insert, so the
                ' check compares exactly the text that would be written.
                SQlToCheckData = SQlToCheckData & " and " & objParallelDatabaseDetails.LogDateTime & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat) & "'"
            End If
            If objParallelDatabaseDetails.LogDate <> "" And objParallelDatabaseDetails.LogDate <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.LogDate & ","
                SQlToCheckData = SQlToCheckData & " and " & objParallelDatabaseDetails.LogDate & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) & "'"
            End If
            If objParallelDatabaseDetails.LogTime <> "" And objParallelDatabaseDetails.LogTime <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.LogTime & ","
                SQlToCheckData = SQlToCheckData & " and " & objParallelDatabaseDetails.LogTime & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) & "'"
            End If
            ' Download date is written but is not part of the existence check, so a re-download of
            ' the same punch still matches an existing row.
            If objParallelDatabaseDetails.DownloadDate <> "" And objParallelDatabaseDetails.DownloadDate <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.DownloadDate & ","
            End If
            If objParallelDatabaseDetails.LogDateTime2 <> "" And objParallelDatabaseDetails.LogDateTime2 <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.LogDateTime2 & ","
                SQlToCheckData = SQlToCheckData & " and " & objParallelDatabaseDetails.LogDateTime2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTime2Format) & "'"
            End If
            If objParallelDatabaseDetails.LogDate2 <> "" And objParallelDatabaseDetails.LogDate2 <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.LogDate2 & ","
                SQlToCheckData = SQlToCheckData & " and " & objParallelDatabaseDetails.LogDate2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDate2Format) & "'"
            End If
            If objParallelDatabaseDetails.LogTime2 <> "" And objParallelDatabaseDetails.LogTime2 <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.LogTime2 & ","
                SQlToCheckData = SQlToCheckData & " and " & objParallelDatabaseDetails.LogTime2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTime2Format) & "'"
            End If
            If objParallelDatabaseDetails.Direction <> "" And objParallelDatabaseDetails.Direction <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.Direction & ","
            End If
            If objParallelDatabaseDetails.WorkCode <> "" And objParallelDatabaseDetails.WorkCode <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.WorkCode & ","
            End If
            If objParallelDatabaseDetails.SerialNumb <> "" And objParallelDatabaseDetails.SerialNumb <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.SerialNumb & ","
            End If
            If objParallelDatabaseDetails.DeviceShortName <> "" And objParallelDatabaseDetails.DeviceShortName <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.DeviceShortName & ","
            End If
            If objParallelDatabaseDetails.DeviceId <> "" And objParallelDatabaseDetails.DeviceId <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.DeviceId & ","
            End If
            If objParallelDatabaseDetails.VerifyMode <> "" And objParallelDatabaseDetails.VerifyMode <> " " Then
                SQLToInsert = SQLToInsert & objParallelDatabaseDetails.VerifyMode & ","
            End If

            ' A reserved column needs both its flag set and a non-blank column name.
            If objParallelDatabaseDetails.IsReservedField1 <> False Then
                If objParallelDatabaseDetails.ReservedField1 <> "" And objParallelDatabaseDetails.ReservedField1 <> " " Then
                    SQLToInsert = SQLToInsert & objParallelDatabaseDetails.ReservedField1 & ","
                End If
            End If
            If objParallelDatabaseDetails.IsReservedField2 <> False Then
                If objParallelDatabaseDetails.ReservedField2 <> "" And objParallelDatabaseDetails.ReservedField2 <> " " Then
                    SQLToInsert = SQLToInsert & objParallelDatabaseDetails.ReservedField2 & ","
                End If
            End If
            ' Drops the trailing comma. If no column is configured there is no comma, LastIndexOf
            ' returns -1, and Remove throws; the catch turns that into ErrorMessage.
            SQLToInsert = SQLToInsert.Remove(SQLToInsert.LastIndexOf(","))
            SQLToInsert = SQLToInsert & ") "
            SQLToInsert = SQLToInsert & "Values("

            ' This block must mirror the column block above exactly in order and conditions. Any
            ' mismatch shifts values into the wrong columns.
            If objParallelDatabaseDetails.EmployeeCode <> "" And objParallelDatabaseDetails.EmployeeCode <> " " Then
                SQLToInsert = SQLToInsert & "'" & Replace(objDeviceLogs.DeviceEmpCode, "'", "''") & "',"
            End If
            If objParallelDatabaseDetails.LogDateTime <> "" And objParallelDatabaseDetails.LogDateTime <> " " Then
                strTime = CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat)
                SQLToInsert = SQLToInsert & "'" & strTime & "',"
            End If
            If objParallelDatabaseDetails.LogDate <> "" And objParallelDatabaseDetails.LogDate <> " " Then
                SQLToInsert = SQLToInsert & "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) & "',"
            End If
            If objParallelDatabaseDetails.LogTime <> "" And objParallelDatabaseDetails.LogTime <> " " Then
                SQLToInsert = SQLToInsert & "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) & "',"
            End If
            If objParallelDatabaseDetails.DownloadDate <> "" And objParallelDatabaseDetails.DownloadDate <> " " Then
                SQLToInsert = SQLToInsert & "'" & CDate(objDeviceLogs.DownloadDate).ToString(objParallelDatabaseDetails.DownloadDateFormat) & "',"
            End If
            If objParallelDatabaseDetails.LogDateTime2 <> "" And objParallelDatabaseDetails.LogDateTime2 <> " " Then
                strdate2 = CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTime2Format)
                SQLToInsert = SQLToInsert & "'" & strdate2 & "',"
            End If
            If objParallelDatabaseDetails.LogDate2 <> "" And objParallelDatabaseDetails.LogDate2 <> " " Then
                SQLToInsert = SQLToInsert & "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDate2Format) & "',"
            End If
            If objParallelDatabaseDetails.LogTime2 <> "" And objParallelDatabaseDetails.LogTime2 <> " " Then
                SQLToInsert = SQLToInsert & "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTime2Format) & "',"
            End If
            If objParallelDatabaseDetails.Direction <> "" And objParallelDatabaseDetails.Direction <> " " Then
                Dim val As String = ""
                ' Only a direction equal to "in" maps to InValue. Anything else, including an
                ' empty direction, maps to OutValue.
                SQLToInsert = SQLToInsert & "'" & IIf(objDeviceLogs.DeviceDirection = "in", objParallelDatabaseDetails.InValue, objParallelDatabaseDetails.OutValue) & "',"
            End If
            If objParallelDatabaseDetails.WorkCode <> "" And objParallelDatabaseDetails.WorkCode <> " " Then
                ' May be an unquoted number, so this value is appended without adding quotes
                ' around it.
                SQLToInsert = SQLToInsert & FormatWorkCodeValue(objDeviceLogs.WorkCode, objParallelDatabaseDetails.DatabaseType) & ","
            End If
            If objParallelDatabaseDetails.SerialNumb <> "" And objParallelDatabaseDetails.SerialNumb <> " " Then
                SQLToInsert = SQLToInsert & "'" & Replace(ObjDevice.SerialNumber, "'", "''") & "',"
            End If
            If objParallelDatabaseDetails.DeviceShortName <> "" And objParallelDatabaseDetails.DeviceShortName <> " " Then
                SQLToInsert = SQLToInsert & "'" & Replace(ObjDevice.DeviceSName, "'", "''") & "',"
            End If
            If objParallelDatabaseDetails.DeviceId <> "" And objParallelDatabaseDetails.DeviceId <> " " Then
                SQLToInsert = SQLToInsert & "'" & ObjDevice.DeviceId.ToString & "',"
            End If
            If objParallelDatabaseDetails.VerifyMode <> "" And objParallelDatabaseDetails.VerifyMode <> " " Then
                SQLToInsert = SQLToInsert & "'" & Replace(objDeviceLogs.VerifyModeName, "'", "''") & "',"
            End If
            If objParallelDatabaseDetails.IsReservedField1 <> False Then
                If objParallelDatabaseDetails.ReservedField1 <> "" And objParallelDatabaseDetails.ReservedField1 <> " " Then
                    ' Reserved values are appended exactly as configured, with no quotes added.
                    ' The configured text must already be a complete SQL value.
                    SQLToInsert = SQLToInsert & objParallelDatabaseDetails.ReservedField1Value & ","
                End If
            End If
            If objParallelDatabaseDetails.IsReservedField2 <> False Then
                If objParallelDatabaseDetails.ReservedField2 <> "" And objParallelDatabaseDetails.ReservedField2 <> " " Then
                    SQLToInsert = SQLToInsert & objParallelDatabaseDetails.ReservedField2Value & ","
                End If
            End If
            SQLToInsert = SQLToInsert.Remove(SQLToInsert.LastIndexOf(","))
            SQLToInsert = SQLToInsert & ") "

            ConnectionString = ""
            Dataprovider = ""

            ' The password is stored encrypted in the settings and is decrypted here only to build
            ' the connection string.
            DecryptedPassword = eTimeTrackLiteLibrary.Utilities.Encryption64.Decrypt(objParallelDatabaseDetails.DatabasePassword, "ENCRYPTION_KEY_PLACEHOLDER")

            ' A DatabaseType other than Oracle, MS SQL Server or My Sql leaves ConnectionString
            ' empty, and it is still passed on to the library.
            If objParallelDatabaseDetails.DatabaseType = "Oracle" Then
                Dataprovider = "OraOLEDB.Oracle"
                ' The Oracle connect descriptor is assembled from the server, port and service
                ' name, so no tnsnames entry is needed.
                DataSource = "(DESCRIPTION=" & "(ADDRESS_LIST=" & "(ADDRESS=(PROTOCOL=TCP)(HOST=" & objParallelDatabaseDetails.ServerName & ")(PORT=" & objParallelDatabaseDetails.Port & ")))" & "(CONNECT_DATA=(SERVICE_NAME=" & objParallelDatabaseDetails.Service & ")))"
                ConnectionString = "Provider=" & Dataprovider & ";User ID= " & Trim(objParallelDatabaseDetails.DatabaseUserName) & ";password= " & DecryptedPassword & ";Data Source= " & DataSource
            ElseIf objParallelDatabaseDetails.DatabaseType = "MS SQL Server" Then
                ' An empty user name selects integrated Windows authentication, and then no
                ' password is placed in the connection string.
                Dim strAauthentacationMode As String = IIf(objParallelDatabaseDetails.DatabaseUserName = "", "Windows Authentication", "SQL Server Authentication")
                Dim Dataprovider1 = "sqloledb"
                ' The provider name starts as "sqloledb" and is handed to GetSQLProviderType
                ' before being used in the connection string.
                eTimeTrackLiteLibrary.Utilities.CommonFunctions.GetSQLProviderType(Dataprovider1)
                Dataprovider = CStr(Dataprovider1)
                If strAauthentacationMode <> "Windows Authentication" Then
                    ConnectionString = "Provider=" & Dataprovider & ";Server=" & objParallelDatabaseDetails.ServerName & ";database=" & objParallelDatabaseDetails.DatabaseName & ";uid=" & objParallelDatabaseDetails.DatabaseUserName & ";password=" & DecryptedPassword
                Else
                    ConnectionString = "Provider=" & Dataprovider & ";Server=" & objParallelDatabaseDetails.ServerName & ";database=" & objParallelDatabaseDetails.DatabaseName & ";Integrated Security  = true;Integrated Security  = sspi"
                End If
            ElseIf objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                ' MySQL targets use an ODBC connection string rather than an OLE DB provider.
                ConnectionString = "DRIVER={MySQL ODBC 5.1 Driver};SERVER=" & objParallelDatabaseDetails.ServerName & ";Port=" & objParallelDatabaseDetails.Port & ";DATABASE=" & objParallelDatabaseDetails.DatabaseName & ";UID=" & objParallelDatabaseDetails.DatabaseUserName & ";PASSWORD=" & DecryptedPassword & ";"
            End If

            objErrcheck.Message = ""
            ' MySQL goes through its own library call. All other types share the OLE DB path with
            ' the same insert and check statements.
            If objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                Manage.DeviceManagement.AddDeviceLogsToParallelMySqlDatabase(SQLToInsert, SQlToCheckData, ConnectionString, objErrcheck)
            Else
                Manage.DeviceManagement.AddDeviceLogsToParallelDatabase(SQLToInsert, SQlToCheckData, ConnectionString, objErrcheck)
            End If
            ' The library's message becomes the out parameter. An empty message is treated by the
            ' caller as success.
            ErrorMessage = objErrcheck.Message
            Exit Sub
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub

#End Region

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
