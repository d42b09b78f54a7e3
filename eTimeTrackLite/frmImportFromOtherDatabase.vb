''' <summary>
''' Lets a user point at an external MS Access, SQL Server or Oracle database, test a connection to
''' it, and then copy its employees, their device credentials, devices and attendance logs into the
''' application's own data. The provider drop-down decides which input panel is shown and how the
''' form is sized. A successful test stores the connection string in DBConnection and enables the
''' import button, and every import call then uses that string. Import runs in two passes: employees
''' and their biometric/card details first, then every log table the source reports, creating
''' devices by IP address as needed before adding each log.
''' </summary>
Public Class frmImportFromOtherDatabase
    Private SelectedProvider As String
    ''' <summary>
    ''' Connection string left by the last successful test; Nothing until a test passes, and reused
    ''' by every OtherDBManagement call during import.
    ''' </summary>
    Private DBConnection As String
    Private Sub frmImportFromOtherDatabase_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the database connection however the form is closed, including through btnClose.
        eTimeTrackLiteLibrary.DatabaseConnection.UnloadDB(False)
    End Sub
    Private Sub frmImportFromOtherDatabase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Assigning SelectedItem raises SelectedIndexChanged, so the Access panel and its layout
        ' are applied as the form opens.
        drp_dataType.SelectedItem = "MS Access"
        ' Likewise raises the authentication handler, which starts the SQL user name and password
        ' boxes disabled.
        drp_AuthenticationType.SelectedItem = "Windows Authentication"
    End Sub
    Private Sub btn_Browse_Click(sender As Object, e As EventArgs) Handles btn_Browse.Click
        ' Only Access files can be picked; SQL Server and Oracle are entered through their own
        ' panels.
        ofd.Filter = "MS Access Database File|*.mdb;*.accdb"
        If ofd.ShowDialog() = DialogResult.OK Then
            If Not ofd.FileName = "" Then
                txt_filepath.Text = ofd.FileName
            End If
        End If
    End Sub
    Private Sub chk_IsPasswordProtected_CheckedChanged(sender As Object, e As EventArgs) Handles chk_IsPasswordProtected.CheckedChanged
        ' Only the box's enabled state changes; the test still sends both the checkbox state and
        ' whatever text the password box holds.
        If chk_IsPasswordProtected.Checked = True Then
            txt_password.Enabled = True
            Label3.Enabled = True
        Else
            txt_password.Enabled = False
            Label3.Enabled = False

        End If
    End Sub
    Private Sub btn_TestConnection_Click(sender As Object, e As EventArgs) Handles btn_TestConnection.Click
        Dim Strerror As String = ""
        Dim strConnectionString As String = ""
        ' Whatever the test call leaves in strConnectionString is what gets stored in DBConnection
        ' on success. If none of the three providers is selected, Strerror stays empty and the
        ' success path runs.
        If drp_dataType.SelectedItem = "MS Access" Then
            Strerror = eTimeTrackLiteLibrary.DatabaseConnection.TestDBForOtherDB(CStr(drp_dataType.SelectedItem), txt_filepath.Text, chk_IsPasswordProtected.Checked, txt_password.Text, strConnectionString)
        ElseIf drp_dataType.SelectedItem = "MS SQL Server" Then
            Strerror = eTimeTrackLiteLibrary.DatabaseConnection.TestSqlDBForOtherDB(CStr(drp_dataType.SelectedItem), txt_DatabaseServer.Text, txt_DatabaseName.Text, drp_AuthenticationType.Text, txt_DatabaseUserName.Text, txt_SQLPassword.Text, strConnectionString)
        ElseIf drp_dataType.SelectedItem = "Oracle" Then
            ' Unlike the Access and SQL Server tests, the Oracle test takes no provider name.
            Strerror = eTimeTrackLiteLibrary.DatabaseConnection.TestOracleDBForOtherDB(txt_Host.Text, txt_Username.Text, txt_OraclePassword.Text, Txt_Port.Text, txt_Service.Text, strConnectionString)
        End If
        ' An empty error string is the only success signal from the test methods.
        If Strerror.Equals("") Then
            MessageBox.Show("Connection established Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            btnImport.Enabled = True
            DBConnection = strConnectionString
        Else
            MessageBox.Show("Error: " & Strerror, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            btnImport.Enabled = False
        End If
    End Sub
    Private Sub drp_dataType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_dataType.SelectedIndexChanged
        SelectedProvider = CStr(drp_dataType.SelectedItem)
        If drp_dataType.SelectedItem = "MS Access" Then
            ' Each provider has fixed heights: Access uses 140 for the group, 160 for the buttons
            ' and 320 for the form; SQL Server uses 205/212/355; Oracle uses 205/212/370. Exactly
            ' one panel is left visible.
            GroupBox1.Size = New Size(GroupBox1.Size.Width, 140)
            pnl_buttons.Location = New Point(pnl_buttons.Location.X, 160)
            Me.Size = New Size(Me.Size.Width, 320)
            pnl_MsAccess.Visible = True
            pnl_SqlServer.Visible = False
            Pnl_Oracle10g.Visible = False
        ElseIf drp_dataType.SelectedItem = "MS SQL Server" Then
            GroupBox1.Size = New Size(GroupBox1.Size.Width, 205)
            pnl_buttons.Location = New Point(pnl_buttons.Location.X, 212)
            Me.Size = New Size(Me.Size.Width, 355)
            pnl_MsAccess.Visible = False
            pnl_SqlServer.Visible = True
            Pnl_Oracle10g.Visible = False
        ElseIf drp_dataType.SelectedItem = "Oracle" Then
            GroupBox1.Size = New Size(GroupBox1.Size.Width, 205)
            pnl_buttons.Location = New Point(pnl_buttons.Location.X, 212)
            Me.Size = New Size(Me.Size.Width, 370)
            pnl_MsAccess.Visible = False
            pnl_SqlServer.Visible = False
            Pnl_Oracle10g.Visible = True
            ' Moves the Oracle panel to the top of the z-order so it draws above the others.
            Pnl_Oracle10g.BringToFront()
        End If
    End Sub
    Private Sub drp_AuthenticationType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_AuthenticationType.SelectedIndexChanged
        ' Windows Authentication needs no SQL credentials, so the boxes are disabled, though the
        ' test still passes their text along with the chosen mode.
        If drp_AuthenticationType.SelectedItem = "Windows Authentication" Then
            txt_DatabaseUserName.Enabled = False
            txt_SQLPassword.Enabled = False
        Else
            txt_DatabaseUserName.Enabled = True
            txt_SQLPassword.Enabled = True

        End If
    End Sub
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        ' Disabling first stops a second click from starting another import, and DoEvents lets the
        ' disabled state repaint before the long work begins.
        btnImport.Enabled = False
        Application.DoEvents()
        Dim dvEmpDBList As New DataView
        Dim dvEmpSchema As New DataView
        Dim Error_Renamed As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Fills dvEmpDBList with one row per employee and dvEmpSchema with device credential rows
        ' keyed by EmployeeCodeInDevice. Any error here stops the whole import.
        eTimeTrackLiteLibrary.Manage.OtherDBManagement.ImportEmployeesFromOtherDB(DBConnection, dvEmpDBList, dvEmpSchema, Error_Renamed)
        If Not Error_Renamed.Message = "" Then
            MessageBox.Show(Error_Renamed.Message, "Error at Import Employees", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            btnImport.Enabled = True
            Exit Sub
        End If
        Dim i As Integer = 0
        For Each drvRow As DataRowView In dvEmpDBList
            Try
                Dim drOthrDB As DataRow = drvRow.Row
                Dim objEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
                objEmployee.EmployeeCode = CStr(drOthrDB.Item("EmployeeCode"))
                objEmployee.EmployeeName = CStr(drOthrDB.Item("EmployeeName"))
                objEmployee.Gender = CStr(drOthrDB.Item("Gender"))
                ' Any status other than Working or Resigned is stored as Working, so a source
                ' value such as "Left" becomes "Working".
                If drOthrDB.Item("Status") = "Working" Or drOthrDB.Item("Status") = "Resigned" Then
                    objEmployee.Status = CStr(drOthrDB.Item("Status"))
                Else
                    objEmployee.Status = "Working"
                End If
                ' Imported employees get fixed company, department, category and employment values
                ' rather than values from the source.
                objEmployee.CompanySName = "Default"
                objEmployee.DepartmentSName = "Default"
                objEmployee.CategorySName = "Default"
                objEmployee.EmployementType = "Permanent"
                objEmployee.Designation = ""
                objEmployee.HolidayGroup = -1

                ' Formatting to "yyyy-MM-dd" and parsing back drops the time of day, so a value at
                ' 17:20 becomes midnight of the same day. A null date throws and lands in the
                ' row's catch, skipping that employee.
                objEmployee.DOJ = CDate(CDate(drOthrDB.Item("DOJ")).ToString("yyyy-MM-dd"))
                objEmployee.DOC = CDate(CDate(drOthrDB.Item("DOC")).ToString("yyyy-MM-dd"))
                objEmployee.DOR = CDate(CDate(drOthrDB.Item("DOR")).ToString("yyyy-MM-dd"))
                objEmployee.DeviceCode = CStr(drOthrDB.Item("EmployeeCodeInDevice"))
                ' A missing or unconvertible UIDNo leaves the number empty instead of failing the
                ' row.
                Try
                    objEmployee.AadhaarNumber = CStr(drOthrDB.Item("UIDNo"))

                Catch ex As Exception
                    objEmployee.AadhaarNumber = ""

                End Try
                ' Unlike the other dates, DOB keeps its time part.
                objEmployee.DOB = CDate(drOthrDB.Item("DOB"))
                Dim EmployeeIdOther As Integer = 0
                ' EmployeeId is read straight back from objEmployee after this call; it stays 0
                ' when no ID was assigned, and then the device step below is skipped.
                eTimeTrackLiteLibrary.Manage.EmployeeManagement.ImportEmployee(objEmployee, objLoginUser.UserId, False)
                EmployeeIdOther = objEmployee.EmployeeId
                Dim dtEmpDeviceDetails As New DataTable
                dtEmpDeviceDetails = dvEmpSchema.ToTable

                ' Doubling single quotes keeps the filter valid, so a code O'Neil becomes
                ' 'O''Neil'. Only the first matching row is used.
                Dim drEmpDevice() As DataRow = dtEmpDeviceDetails.Select("EmployeeCodeInDevice='" & Replace(objEmployee.DeviceCode, "'", "''") & "'")
                Dim strBioPass As String = ""
                Dim intCardNo As Integer = 0
                Dim blnIsActive As Boolean = False
                Dim strCardNumber As String = ""
                ' Defaults to group 1 whenever the employee row has no usable EmployeeDeviceGroup;
                ' note that it is read from the employee row, not the device row.
                Dim intEmployeeDeviceGroup As Integer = 1
                Dim arrDevice As New ArrayList
                Dim arrFinger As New ArrayList
                Dim strParam As String = ""
                Dim strdeviceGroupCode As String = ""

                If Not drEmpDevice.Length = 0 Then
                    Dim Error_ObjBio As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    strBioPass = CStr(drEmpDevice(0).Item("BioPassword"))
                    strCardNumber = CStr(drEmpDevice(0).Item("CardNumber"))
                    Try
                        intEmployeeDeviceGroup = CInt(drOthrDB.Item("EmployeeDeviceGroup"))
                    Catch ex As Exception
                        intEmployeeDeviceGroup = 1
                    End Try
                    Application.DoEvents()
                    If Not EmployeeIdOther = 0 Then
                        ' The device, finger, parameter and group-code arguments are passed empty.
                        ' Errors are rethrown so the outer catch reports the employee and leaves
                        ' it out of the count.
                        eTimeTrackLiteLibrary.Manage.OtherDBManagement.SaveEmployeeBioOtherDB(EmployeeIdOther, strBioPass, strCardNumber, intEmployeeDeviceGroup, arrDevice, strdeviceGroupCode, arrFinger, strParam, Error_ObjBio, -1)
                        If Not Error_ObjBio.Message = "" Then Throw New Exception(Error_ObjBio.Message)
                        ' Codes containing "Del_" are imported and then deleted by ID, but only
                        ' when a device row matched and an ID was assigned.
                        If objEmployee.EmployeeCode.Contains("Del_") Then
                            objEmployee.RecordStatus = 0
                            Dim curLoginName As String = objLoginUser.Login
                            eTimeTrackLiteLibrary.Manage.EmployeeManagement.DeleteEmployeeById(EmployeeIdOther, curLoginName, Error_ObjBio)
                            If Not Error_ObjBio.Message = "" Then Throw New Exception(Error_ObjBio.Message)
                        End If
                    End If
                End If

                ' Reached only when the row raised no exception, so failed rows are skipped
                ' and reported. Employees without a matching device row still count.
                i += 1
            Catch ex As Exception
                ' Convert.ToString turns a null code into an empty string, so the message itself
                ' cannot throw.
                MessageBox.Show("Employee " & Convert.ToString(drvRow.Row.Item("EmployeeCode")) & ": " & ex.Message, "Error at Import Employees", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        Next

        Error_Renamed = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim dvDeviceLogSchema As New DataView
        ' Each row of dvDeviceLogSchema names one source log table in TABLE_NAME, and each one is
        ' imported in turn.
        eTimeTrackLiteLibrary.Manage.OtherDBManagement.GetDeviceLogsSchemaFromOtherDB(DBConnection, dvDeviceLogSchema, Error_Renamed)
        ' Holds the current table name for the error message; it stays "DeviceLogs" if a failure
        ' happens before the first name is read.
        Dim logTable As String = "DeviceLogs"
        Dim j As Integer = 0


        Dim Fdv As New DataView
        ' Local device cache used to map a log's IP address to a DeviceId; it is reloaded after
        ' each device is added, so later logs with the same IP reuse that device instead of adding
        ' it again.
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetails(Fdv, Error_Renamed, "", "")
        Dim FdeviceTable As New DataTable
        FdeviceTable = Fdv.ToTable

        For Each drET As DataRowView In dvDeviceLogSchema
            Try

                Error_Renamed = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                Dim dvLogTable As New DataView
                Dim drLogTable As DataRow = drET.Row
                logTable = CStr(drLogTable.Item("TABLE_NAME"))
                eTimeTrackLiteLibrary.Manage.OtherDBManagement.GetDeviceLogsOtherDB(DBConnection, dvLogTable, logTable, Error_Renamed)
                If dvLogTable.ToTable.Rows.Count > 0 Then
                    For Each drdvRow As DataRowView In dvLogTable
                        Dim drDevice As DataRow = drdvRow.Row
                        ' The first device with the same IpAddress supplies the DeviceId;
                        ' otherwise a new device is built from the log row.
                        Dim drFdeviceTable() As DataRow = FdeviceTable.Select("IpAddress='" & drDevice.Item("IpAddress") & "'")
                        Dim DeviceNew As Integer = 0
                        If Not drFdeviceTable.Length = 0 Then
                            DeviceNew = CInt(drFdeviceTable(0).Item("DeviceId"))
                        Else
                            Dim objDevice As New eTimeTrackLiteLibrary.Data.Master.Device
                            objDevice.ConnectionType = CStr(drDevice.Item("ConnectionType"))
                            objDevice.DeviceDirection = "altinout"
                            Try
                                objDevice.DeviceFName = CStr(drDevice.Item("DeviceFName"))
                            Catch ex As Exception

                            End Try

                            ' Normalises the backslash spelling so the Tcp/IP branch below
                            ' recognises it.
                            If objDevice.ConnectionType = "Tcp\IP" Then objDevice.ConnectionType = "Tcp/IP"
                            objDevice.DeviceSName = CStr(drDevice.Item("DeviceSName"))
                            objDevice.CommKey = "0"
                            ' Only TCP/IP devices keep an IP address; for every type, baud rate
                            ' and COM port are stored empty.
                            If objDevice.ConnectionType = "Tcp/IP" Then
                                Try
                                    objDevice.IpAddress = Trim(CStr(drDevice.Item("IpAddress")))
                                Catch ex As Exception

                                End Try
                                objDevice.BaudRate = ""
                                objDevice.ComPort = ""
                            Else
                                objDevice.IpAddress = ""
                                objDevice.BaudRate = ""
                                objDevice.ComPort = ""
                            End If
                            objDevice.DeviceType = "Attendance"
                            Try
                                objDevice.SerialNumber = CStr(drDevice.Item("SerialNumber"))
                            Catch ex As Exception

                            End Try

                            Try
                                objDevice.DeviceLocation = CStr(drDevice.Item("DeviceLocation"))
                            Catch ex As Exception

                            End Try
                            Try
                                objDevice.TimeZone = CStr(drDevice.Item("TimeZone"))
                            Catch ex As Exception
                                ' Falls back to "330" when the source has no usable TimeZone
                                ' value.
                                objDevice.TimeZone = "330"
                            End Try
                            Application.DoEvents()
                            Error_Renamed = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                            ' DeviceNew goes in as 0, and whatever the call leaves in it becomes
                            ' the DeviceId of the log below.
                            eTimeTrackLiteLibrary.Manage.OtherDBManagement.AddDeviceOtherDB(DeviceNew, objDevice, Error_Renamed)
                            If Not Error_Renamed.Message = "" Then Throw New Exception(Error_Renamed.Message)
                            Fdv = New DataView
                            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetails(Fdv, Error_Renamed, "", "")
                            FdeviceTable = New DataTable
                            FdeviceTable = Fdv.ToTable
                        End If
                        Dim newDeviceLog As New eTimeTrackLiteLibrary.Data.Master.DeviceLogs
                        newDeviceLog.DeviceId = DeviceNew
                        newDeviceLog.DeviceEmpCode = CStr(drDevice.Item("UserId"))
                        ' Every imported log gets the same text timestamp format, direction "in",
                        ' punch direction 0 and work code "0", with the download time set to the
                        ' current minute.
                        newDeviceLog.LogDateInString = CDate(drDevice.Item("LogDate")).ToString("yyyy-MM-dd HH:mm:ss")
                        newDeviceLog.PunchDirectionId = 0
                        newDeviceLog.DeviceDirection = "in"
                        newDeviceLog.WorkCode = CStr(0)
                        newDeviceLog.DownloadDate = Now.ToString("yyyy-MM-dd HH:mm")

                        ' Logs whose device user code is "0" are skipped; j counts only logs added
                        ' without an error, and failed additions are neither counted nor reported.
                        If Not IsDBNull(newDeviceLog.DeviceEmpCode) AndAlso Not newDeviceLog.DeviceEmpCode = "0" Then
                            Error_Renamed = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                            eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDeviceLogs(newDeviceLog, Error_Renamed)
                            If Error_Renamed.Message = "" Then j += 1

                        End If
                    Next
                End If
            Catch ex As Exception
                ' An exception abandons the remaining rows of that table only; the loop moves on
                ' to the next table.
                MessageBox.Show("Log table " & logTable & ": " & ex.Message, "Error at Import Logs", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        Next
        btnImport.Enabled = True
        Application.DoEvents()
        ' i and j report successfully handled employees and logs, not the number of source rows.
        MessageBox.Show(i.ToString() & " Employees imported. " & CStr(j) & " Logs imported.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Closing raises FormClosed, which unloads the database connection.
        Me.Close()
    End Sub
End Class
