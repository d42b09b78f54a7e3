' Lists the stored greetings for one device, starting from the time chosen in the picker, and
' uploads the checked ones to that device. Loading the form and closing the picker both rebuild
' the grid through GenerateFilterexpression and the greeting manager. The assign button opens a
' connection through CheckConnection. It then checks the device's activation code, either locally
' or through a web service, and only after that sends each checked row and, for non-public
' greetings, its employee links. objDevice must be set before the form loads, because both the
' filter and the connection read it. Closing the form disconnects the device.
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data
Imports System.Windows.Forms
Public Class frmUploadGreetingToDevice
    ''' <summary>
    ''' Shared object used to store the device information which is to be updated
    ''' </summary>
    ''' <remarks></remarks>
    Public objDevice As eTimeTrackLiteLibrary.Data.Master.Device
    ''' <summary>
    ''' Activation code has been checked with server or not
    ''' </summary>
    ''' <remarks></remarks>
    Dim IsValidActivatedDevice As Boolean = False
    Private Sub frmUploadGreetingToDevice_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the connection opened by CheckConnection. The assign button leaves that
        ' connection open after uploading, so this is where it ends.
        eDataTransFer.Disconnect()
    End Sub
    Private Sub frmUploadGreetingToDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_TotalRecords.Text = ""
        lbl_tolatSelectedEmployee.Text = ""
        Dg_DeviceGreetings.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub
    Private Sub PopulateDatagrid()
        Dim dv As New DataView, Filteredexp As String
        Dim objError As New Common.ErrorObj
        Filteredexp = ""

        Filteredexp = GenerateFilterexpression().ToString

        ' Fills dv with the rows that match the filter. Failure is reported through
        ' objError.Message, which stays empty on success; on error the grid keeps its previous
        ' source.
        eTimeTrackLiteLibrary.Manage.DeviceGreetingManagement.GetDeviceGreetingDetails(dv, Filteredexp, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_DeviceGreetings.DataSource = dv
            lbl_TotalRecords.Text = "Total Records :  " & dv.Count
        End If
    End Sub
    Public Function GenerateFilterexpression() As String
        Dim Filteredexpression As String = ""
        ' Builds a DataView row filter with # around the date literal. It keeps rows for this
        ' device or for DeviceId 0 that start at or after the picker value. For DeviceId 3 it
        ' gives (DeviceId=3 or DeviceId=0) and StartTime>=#...#, with the picker formatted as
        ' yyyy-MM-dd HH:mm, so seconds are dropped.
        Filteredexpression = Filteredexpression & " (DeviceId=" & objDevice.DeviceId & " or DeviceId=0) and StartTime>=#" & DTP_StartTime.Value.ToString("yyyy-MM-dd HH:mm") & "#"

        ' Excludes rows whose DeviceGreetingId is zero or negative.
        Filteredexpression = Filteredexpression & " and DeviceGreetingId>0 "
        Return Filteredexpression
    End Function
    Private Sub chk_CheckAll_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_CheckAll.CheckedChanged
        If chk_CheckAll.Checked = True Then
            ' The loop runs from 0 to Count, one past the last row. The guard below exits before
            ' that extra index is used, and with an empty grid it exits at once.
            For count As Integer = 0 To Dg_DeviceGreetings.Rows.Count
                If Dg_DeviceGreetings.Rows.Count = count Then
                    Exit For
                End If
                ' The assign button reads this value back with CBool, so 1 means selected and 0
                ' means not selected.
                Dg_DeviceGreetings.Rows(count).Cells("Check").Value() = 1
            Next
        Else
            For count As Integer = 0 To Dg_DeviceGreetings.Rows.Count
                If Dg_DeviceGreetings.Rows.Count = count Then
                    Exit For
                End If
                Dg_DeviceGreetings.Rows(count).Cells("Check").Value() = 0
            Next
        End If
    End Sub
    Private Sub btn_AssignGreeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AssignGreeting.Click
        Dim DeviceId As Integer = 0
        Dim StartTimeStr As String
        Dim GrettingTypeId As Integer = 0
        Dim Content As String
        Dim ValidMinutes As Integer = 0
        Dim StartTime As Date = "1900-01-01 00:00:00"
        Dim ContentId As Integer
        StartTimeStr = ""
        Content = ""
        StartTime = "1900-01-01 00:00:00"

        ' Nothing else runs unless CheckConnection succeeds, and it has already shown its own
        ' message when it fails.
        If CheckConnection() Then

            Dim objError As New Common.ErrorObj
            Dim actual_code As String = ""
            Dim given_code As String = objDevice.DeviceActivationCode
            Dim device_serial As String = ""
            Dim actual_code_calc As String = ""
            '----------------------------------------------------------------------------------------------
            '[1] first step ,finding activation code of required device from db by checking device serialnumber---------------------
            '----------------------------------------------------------------------------------------------
            Dim validDevice As Boolean = False
            Dim TransactionMessage As String = ""
            ' Reads the connected device's serial number into actual_code. That value builds the
            ' table sent to the web service and gives the expected activation code in
            ' actual_code_calc.
            eDataTransFer.GetSerialNumber(1, actual_code)
            Dim TableName As New DataTable("SourceTableName")
            Call eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(TableName, actual_code, Main.ObjMasterSettings)
            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(actual_code, actual_code_calc)

            'by comparing Activation code of device present in table and  serial number of connected device 
            ' if both are equal we proceed directly without checking mismach
            ' if both are not equal we go to check actovation code with server which will check device by com key and serial number

            If given_code <> actual_code_calc Then

                '----------------------------------------------------------------------------------------------
                '[2] second step ,checking activation code of device with server side---------------------
                '----------------------------------------------------------------------------------------------
                Try

                    ' Reached only when the stored code differs from the derived one. The server
                    ' check has a 10000 ms timeout. Any exception leaves a non-empty message, so
                    ' the device then counts as not activated.
                    Dim ws As New DeviceActivationReference.DeviceActivationCodeWebService
                    ws.Timeout = 10000
                    TransactionMessage = ws.CheckForDeviceActivationCode(TableName, given_code)  'result of checking activation code with server

                    ' Whenever the service call returns without throwing, the stored code is
                    ' written back for this DeviceId, whatever message came back.
                    If given_code <> "" Then
                        'device code updated in db
                        Call eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(objDevice.DeviceId, given_code, objError)
                    End If

                Catch ex As Exception

                    TransactionMessage = "Device activation could not be verified."

                End Try

            Else

                TransactionMessage = "Already exists in DB"

            End If

            '----------------------------------------------------------------------------------------------
            '[2] concludes our data transfer decision
            '----------------------------------------------------------------------------------------------

            If TransactionMessage <> "" Then

                'checks below
                If given_code = actual_code_calc Then
                    ' How each case ends: equal codes give a non-empty message, so the device is
                    ' valid. Unequal codes with a thrown or non-empty result stay invalid. Unequal
                    ' codes with an empty result take the Else branch and are valid.
                    ' IsValidActivatedDevice is only ever set to True here, so once a click
                    ' passes, later clicks on this form upload too.
                    validDevice = True
                    IsValidActivatedDevice = validDevice
                End If

            Else

                validDevice = True
                IsValidActivatedDevice = validDevice

            End If

            '----------------------------------------------------------------------------------------------
            '[3] Processing of greeting message
            '----------------------------------------------------------------------------------------------

            If IsValidActivatedDevice = True Then

                Dim IsTFT As Boolean = False


                ' Asked once per upload. The answer decides whether employee links go through
                ' SSR_SetUserSMS with the name as text, or through SetUserSMS with the name
                ' converted to an integer.
                If eDataTransFer.IsTFTMachine(1) = True Then
                    IsTFT = True
                End If


                For Each Drow As DataGridViewRow In Dg_DeviceGreetings.Rows


                    ' Only rows whose Check cell converts to True are sent.
                    If CBool(Drow.Cells("Check").Value) Then

                        ContentId = CInt(Drow.Cells("Id").Value)
                        ' GreetingType exactly equal to Public is sent as type 253. Any other
                        ' text, including different casing, is sent as 254.
                        GrettingTypeId = CInt(IIf(Drow.Cells("GreetingType").Value.ToString = "Public", 253, 254))
                        ' Seconds are dropped, matching the minute precision of the grid filter.
                        StartTimeStr = CDate(Drow.Cells("StartTime").Value).ToString("yyyy-MM-dd HH:mm")

                        ValidMinutes = CInt(Drow.Cells("ValidMinutes").Value)
                        Content = Drow.Cells("Content").Value.ToString


                        '-----------------------------------
                        ' When Public greeting select 
                        '-----------------------------------

                        If IsTFT Then

                            '----------If Device is TFT i.e. SSR_SetUserSMS is used tp set employee greeting----------------

                            eDataTransFer.SetSMS(1, ContentId, GrettingTypeId, ValidMinutes, StartTimeStr, Content)

                            ''''------------------------------------------------------------------------------------------------
                            ''''Getting Employee List sepecific to GreetingId for upoading employee greeting on device----------
                            ''''-----------------------------------------------------------------------------------------------

                            Dim DeviceEmployeeGreetingList As New ArrayList
                            Dim objErrorDeviceEmployeeGreetingList As New Common.ErrorObj

                            ' Public greetings reach the device only through SetSMS. Every other
                            ' type also needs the employee list stored for this greeting Id.
                            If Drow.Cells("GreetingType").Value.ToString <> "Public" Then

                                eTimeTrackLiteLibrary.Manage.DeviceGreetingManagement.GetEmployeeDeviceGreetingDetailsByDeviceGreetingId(DeviceEmployeeGreetingList, ContentId, objErrorDeviceEmployeeGreetingList)

                                If objErrorDeviceEmployeeGreetingList.Message <> "" Then
                                    MessageBox.Show(objErrorDeviceEmployeeGreetingList.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    ' SetSMS has already sent the greeting, so on a lookup error
                                    ' only its employee links are skipped and the loop moves to
                                    ' the next row.
                                    Continue For
                                End If


                                For Each RecordItems As Common.RecordList In DeviceEmployeeGreetingList

                                    ' RecordList.Name carries the employee identifier, passed here
                                    ' as text.
                                    eDataTransFer.SSR_SetUserSMS(1, RecordItems.Name, ContentId)

                                Next

                            End If

                            '''''''-----------Uploadin End------------------

                            Continue For

                        Else

                            ' Non-TFT path. The greeting itself is sent the same way, and its
                            ' employee links follow below.
                            eDataTransFer.SetSMS(1, ContentId, GrettingTypeId, ValidMinutes, StartTimeStr, Content)

                        End If

                        If Drow.Cells("GreetingType").Value.ToString <> "Public" Then

                            ''----------If Device is not TFT i.e. SetUserSMS is used tp set employee greeting----------------
                            Dim DeviceEmployeeGreetingList As New ArrayList
                            Dim objErrorDeviceEmployeeGreetingList As New Common.ErrorObj

                            eTimeTrackLiteLibrary.Manage.DeviceGreetingManagement.GetEmployeeDeviceGreetingDetailsByDeviceGreetingId(DeviceEmployeeGreetingList, ContentId, objErrorDeviceEmployeeGreetingList)

                            If objErrorDeviceEmployeeGreetingList.Message <> "" Then
                                MessageBox.Show(objErrorDeviceEmployeeGreetingList.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Continue For
                            End If


                            For Each RecordItems As Common.RecordList In DeviceEmployeeGreetingList

                                ' The identifier is converted with CInt here. A non-numeric Name
                                ' throws, which ends the upload for the remaining rows.
                                eDataTransFer.SetUserSMS(1, CInt(RecordItems.Name), ContentId)

                            Next

                        End If

                    End If

                Next

                ' Runs after all rows are processed: the device is told to refresh and is enabled
                ' again. The success message appears even when some rows hit employee lookup
                ' errors.
                eDataTransFer.RefreshData(1)

                eDataTransFer.EnableDevice(1, True)
                MessageBox.Show("Greeting Uploaded Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else

                ' Shown when the activation check did not pass, although the connection itself
                ' succeeded.
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True only with an open connection. Tcp/IP devices use the stored Comm Key: empty or
    ''' 0 means password 0, and a non-numeric key returns before any connect. They connect on port
    ''' 4370 and must then report the expected product code. Any other connection type connects over
    ''' USB with machine number 1.
    ''' </summary>
    Public Function CheckConnection() As Boolean
        Dim ConnectionIP As String = ""
        Dim ConnectionType As String = ""
        CheckConnection = False
        ConnectionIP = objDevice.IpAddress
        ConnectionType = objDevice.ConnectionType

        If ConnectionType = "Tcp/IP" Then
            If (objDevice.CommKey <> "" And objDevice.CommKey <> "0") Then
                If CommonFunctions.ValidateInteger(objDevice.CommKey) = True Then
                    Dim Comkey As Integer = CInt(objDevice.CommKey)
                    eDataTransFer.SetCommPassword(Comkey)
                Else
                    MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                eDataTransFer.SetCommPassword(0)
            End If
            CheckConnection = eDataTransFer.Connect_Net(ConnectionIP, 4370)
            Dim ProductCode As String = Nothing
            ' The product code is requested even after a failed connect. The comparison below acts
            ' only when the connect succeeded.
            eDataTransFer.GetProductCode(1, ProductCode)
            ' A product code mismatch disconnects and returns False, so the user sees this message
            ' and then the generic one below.
            If CheckConnection = True And Trim(ProductCode) <> "x 2008" Then
                eDataTransFer.Disconnect()
                CheckConnection = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            CheckConnection = eDataTransFer.Connect_USB(1)
        End If

        If CheckConnection = False Then
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return CheckConnection
    End Function
    ''' <summary>
    ''' Reloads the grid once per date pick, using the new picker value in the filter.
    ''' </summary>
    Private Sub DTP_StartTime_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTP_StartTime.CloseUp
        PopulateDatagrid()
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Closing raises FormClosed, which disconnects the device.
        Close()
    End Sub
End Class
